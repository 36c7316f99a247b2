Imports Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStrategies
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStrategies))
        Me.txtStrategiesFile = New System.Windows.Forms.RichTextBox()
        Me.btnStrategiesSave = New System.Windows.Forms.Button()
        Me.lblStrategiesFile = New System.Windows.Forms.Label()
        Me.lblInstructionsStrategies = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtStrategiesFile
        '
        Me.txtStrategiesFile.Location = New System.Drawing.Point(27, 358)
        Me.txtStrategiesFile.Name = "txtStrategiesFile"
        Me.txtStrategiesFile.Size = New System.Drawing.Size(788, 444)
        Me.txtStrategiesFile.TabIndex = 0
        Me.txtStrategiesFile.Text = ""
        '
        'btnStrategiesSave
        '
        Me.btnStrategiesSave.Location = New System.Drawing.Point(331, 832)
        Me.btnStrategiesSave.Name = "btnStrategiesSave"
        Me.btnStrategiesSave.Size = New System.Drawing.Size(190, 49)
        Me.btnStrategiesSave.TabIndex = 1
        Me.btnStrategiesSave.Text = "Save"
        Me.btnStrategiesSave.UseVisualStyleBackColor = True
        '
        'lblStrategiesFile
        '
        Me.lblStrategiesFile.Location = New System.Drawing.Point(32, 76)
        Me.lblStrategiesFile.Name = "lblStrategiesFile"
        Me.lblStrategiesFile.Size = New System.Drawing.Size(783, 279)
        Me.lblStrategiesFile.TabIndex = 2
        Me.lblStrategiesFile.Text = resources.GetString("lblStrategiesFile.Text")
        '
        'lblInstructionsStrategies
        '
        Me.lblInstructionsStrategies.AutoSize = True
        Me.lblInstructionsStrategies.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructionsStrategies.Location = New System.Drawing.Point(306, 20)
        Me.lblInstructionsStrategies.Name = "lblInstructionsStrategies"
        Me.lblInstructionsStrategies.Size = New System.Drawing.Size(227, 44)
        Me.lblInstructionsStrategies.TabIndex = 3
        Me.lblInstructionsStrategies.Text = "Instructions"
        '
        'frmStrategies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(846, 915)
        Me.Controls.Add(Me.lblInstructionsStrategies)
        Me.Controls.Add(Me.lblStrategiesFile)
        Me.Controls.Add(Me.btnStrategiesSave)
        Me.Controls.Add(Me.txtStrategiesFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(872, 976)
        Me.Name = "frmStrategies"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Card Counting Strategies"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStrategiesFile As System.Windows.Forms.RichTextBox
    Friend WithEvents btnStrategiesSave As System.Windows.Forms.Button
    Friend WithEvents lblStrategiesFile As System.Windows.Forms.Label
    Friend WithEvents lblInstructionsStrategies As System.Windows.Forms.Label
End Class
