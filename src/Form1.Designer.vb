<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoLastActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrategyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Casinocom100UpTo400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dimes100UpTo250ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bet365100UpTo200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartyCasino100UpTo750ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WilliamHill150UpTo150ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CasinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetfredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GalaCasinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterCasinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MansionCasinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnibetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitanCasinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BovadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrategyCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BasicStrategyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrequentlyAskedQuestionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterLicenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnAce = New System.Windows.Forms.Button()
        Me.btnTwo = New System.Windows.Forms.Button()
        Me.btnThree = New System.Windows.Forms.Button()
        Me.btnFour = New System.Windows.Forms.Button()
        Me.btnFive = New System.Windows.Forms.Button()
        Me.btnSix = New System.Windows.Forms.Button()
        Me.btnSeven = New System.Windows.Forms.Button()
        Me.btnEight = New System.Windows.Forms.Button()
        Me.btnNine = New System.Windows.Forms.Button()
        Me.btnTen = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUnitSize = New System.Windows.Forms.TextBox()
        Me.txtDecksUsed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl12v3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblInsurance = New System.Windows.Forms.Label()
        Me.lbl16v10 = New System.Windows.Forms.Label()
        Me.lbl12v2 = New System.Windows.Forms.Label()
        Me.lbl10vX = New System.Windows.Forms.Label()
        Me.lblCardsCounted = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblStrategy = New System.Windows.Forms.Label()
        Me.lblLast5Actions = New System.Windows.Forms.RichTextBox()
        Me.lblBetAmount = New System.Windows.Forms.RichTextBox()
        Me.lblCount = New System.Windows.Forms.RichTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblTrueCount = New System.Windows.Forms.RichTextBox()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.StrategyToolStripMenuItem, Me.PlayToolStripMenuItem, Me.StrategyCardToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(12, 4, 0, 4)
        Me.MenuStrip1.Size = New System.Drawing.Size(574, 47)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoLastActionToolStripMenuItem, Me.MenuReset, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(64, 39)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'UndoLastActionToolStripMenuItem
        '
        Me.UndoLastActionToolStripMenuItem.Name = "UndoLastActionToolStripMenuItem"
        Me.UndoLastActionToolStripMenuItem.Size = New System.Drawing.Size(280, 40)
        Me.UndoLastActionToolStripMenuItem.Text = "Undo Last Action"
        '
        'MenuReset
        '
        Me.MenuReset.Name = "MenuReset"
        Me.MenuReset.Size = New System.Drawing.Size(280, 40)
        Me.MenuReset.Text = "&Reset"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(280, 40)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'StrategyToolStripMenuItem
        '
        Me.StrategyToolStripMenuItem.Name = "StrategyToolStripMenuItem"
        Me.StrategyToolStripMenuItem.Size = New System.Drawing.Size(118, 39)
        Me.StrategyToolStripMenuItem.Text = "&Strategy"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Casinocom100UpTo400ToolStripMenuItem, Me.Dimes100UpTo250ToolStripMenuItem, Me.Bet365100UpTo200ToolStripMenuItem, Me.PartyCasino100UpTo750ToolStripMenuItem, Me.WilliamHill150UpTo150ToolStripMenuItem, Me.CasinoToolStripMenuItem, Me.BetfredToolStripMenuItem, Me.GalaCasinoToolStripMenuItem, Me.InterCasinoToolStripMenuItem, Me.MansionCasinoToolStripMenuItem, Me.UnibetToolStripMenuItem, Me.TitanCasinoToolStripMenuItem, Me.BovadaToolStripMenuItem})
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(79, 39)
        Me.PlayToolStripMenuItem.Text = "&Play!"
        '
        'Casinocom100UpTo400ToolStripMenuItem
        '
        Me.Casinocom100UpTo400ToolStripMenuItem.Name = "Casinocom100UpTo400ToolStripMenuItem"
        Me.Casinocom100UpTo400ToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.Casinocom100UpTo400ToolStripMenuItem.Text = "Casino.com"
        '
        'Dimes100UpTo250ToolStripMenuItem
        '
        Me.Dimes100UpTo250ToolStripMenuItem.Image = CType(resources.GetObject("Dimes100UpTo250ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Dimes100UpTo250ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Dimes100UpTo250ToolStripMenuItem.Name = "Dimes100UpTo250ToolStripMenuItem"
        Me.Dimes100UpTo250ToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.Dimes100UpTo250ToolStripMenuItem.Text = "5dimes"
        '
        'Bet365100UpTo200ToolStripMenuItem
        '
        Me.Bet365100UpTo200ToolStripMenuItem.Name = "Bet365100UpTo200ToolStripMenuItem"
        Me.Bet365100UpTo200ToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.Bet365100UpTo200ToolStripMenuItem.Text = "Bet365"
        '
        'PartyCasino100UpTo750ToolStripMenuItem
        '
        Me.PartyCasino100UpTo750ToolStripMenuItem.Name = "PartyCasino100UpTo750ToolStripMenuItem"
        Me.PartyCasino100UpTo750ToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.PartyCasino100UpTo750ToolStripMenuItem.Text = "Party Casino"
        '
        'WilliamHill150UpTo150ToolStripMenuItem
        '
        Me.WilliamHill150UpTo150ToolStripMenuItem.Name = "WilliamHill150UpTo150ToolStripMenuItem"
        Me.WilliamHill150UpTo150ToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.WilliamHill150UpTo150ToolStripMenuItem.Text = "William Hill"
        '
        'CasinoToolStripMenuItem
        '
        Me.CasinoToolStripMenuItem.Name = "CasinoToolStripMenuItem"
        Me.CasinoToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.CasinoToolStripMenuItem.Text = "888Casino"
        '
        'BetfredToolStripMenuItem
        '
        Me.BetfredToolStripMenuItem.Name = "BetfredToolStripMenuItem"
        Me.BetfredToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.BetfredToolStripMenuItem.Text = "Betfred"
        '
        'GalaCasinoToolStripMenuItem
        '
        Me.GalaCasinoToolStripMenuItem.Name = "GalaCasinoToolStripMenuItem"
        Me.GalaCasinoToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.GalaCasinoToolStripMenuItem.Text = "Gala Casino"
        '
        'InterCasinoToolStripMenuItem
        '
        Me.InterCasinoToolStripMenuItem.Name = "InterCasinoToolStripMenuItem"
        Me.InterCasinoToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.InterCasinoToolStripMenuItem.Text = "Inter Casino"
        '
        'MansionCasinoToolStripMenuItem
        '
        Me.MansionCasinoToolStripMenuItem.Name = "MansionCasinoToolStripMenuItem"
        Me.MansionCasinoToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.MansionCasinoToolStripMenuItem.Text = "Mansion Casino"
        '
        'UnibetToolStripMenuItem
        '
        Me.UnibetToolStripMenuItem.Name = "UnibetToolStripMenuItem"
        Me.UnibetToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.UnibetToolStripMenuItem.Text = "Unibet"
        '
        'TitanCasinoToolStripMenuItem
        '
        Me.TitanCasinoToolStripMenuItem.Name = "TitanCasinoToolStripMenuItem"
        Me.TitanCasinoToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.TitanCasinoToolStripMenuItem.Text = "Titan Casino"
        '
        'BovadaToolStripMenuItem
        '
        Me.BovadaToolStripMenuItem.Image = CType(resources.GetObject("BovadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BovadaToolStripMenuItem.Name = "BovadaToolStripMenuItem"
        Me.BovadaToolStripMenuItem.Size = New System.Drawing.Size(266, 40)
        Me.BovadaToolStripMenuItem.Text = "Bovada"
        '
        'StrategyCardToolStripMenuItem
        '
        Me.StrategyCardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructionsToolStripMenuItem, Me.BasicStrategyToolStripMenuItem})
        Me.StrategyCardToolStripMenuItem.Name = "StrategyCardToolStripMenuItem"
        Me.StrategyCardToolStripMenuItem.Size = New System.Drawing.Size(80, 39)
        Me.StrategyCardToolStripMenuItem.Text = "&View"
        '
        'InstructionsToolStripMenuItem
        '
        Me.InstructionsToolStripMenuItem.Name = "InstructionsToolStripMenuItem"
        Me.InstructionsToolStripMenuItem.Size = New System.Drawing.Size(244, 40)
        Me.InstructionsToolStripMenuItem.Text = "Instructions"
        '
        'BasicStrategyToolStripMenuItem
        '
        Me.BasicStrategyToolStripMenuItem.Name = "BasicStrategyToolStripMenuItem"
        Me.BasicStrategyToolStripMenuItem.Size = New System.Drawing.Size(244, 40)
        Me.BasicStrategyToolStripMenuItem.Text = "&Basic Strategy"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrequentlyAskedQuestionsToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.ToolStripMenuItem3, Me.RegisterToolStripMenuItem, Me.EnterLicenseKeyToolStripMenuItem, Me.ToolStripMenuItem2, Me.MenuAbout})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(79, 39)
        Me.AboutToolStripMenuItem.Text = "&Help"
        '
        'FrequentlyAskedQuestionsToolStripMenuItem
        '
        Me.FrequentlyAskedQuestionsToolStripMenuItem.Name = "FrequentlyAskedQuestionsToolStripMenuItem"
        Me.FrequentlyAskedQuestionsToolStripMenuItem.Size = New System.Drawing.Size(398, 40)
        Me.FrequentlyAskedQuestionsToolStripMenuItem.Text = "Frequently Asked Questions"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(398, 40)
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(395, 6)
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(398, 40)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'EnterLicenseKeyToolStripMenuItem
        '
        Me.EnterLicenseKeyToolStripMenuItem.Name = "EnterLicenseKeyToolStripMenuItem"
        Me.EnterLicenseKeyToolStripMenuItem.Size = New System.Drawing.Size(398, 40)
        Me.EnterLicenseKeyToolStripMenuItem.Text = "Enter License Key"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(395, 6)
        '
        'MenuAbout
        '
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(398, 40)
        Me.MenuAbout.Text = "&About"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(51, 338)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(212, 39)
        Me.btnReset.TabIndex = 6
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        Me.btnMinus.Location = New System.Drawing.Point(49, 488)
        Me.btnMinus.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(100, 35)
        Me.btnMinus.TabIndex = 7
        Me.btnMinus.Text = "&-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnPlus
        '
        Me.btnPlus.Font = New System.Drawing.Font("Consolas", 7.162304!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlus.Location = New System.Drawing.Point(162, 488)
        Me.btnPlus.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(100, 35)
        Me.btnPlus.TabIndex = 8
        Me.btnPlus.Text = "&+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btnAce
        '
        Me.btnAce.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAce.Location = New System.Drawing.Point(51, 604)
        Me.btnAce.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnAce.Name = "btnAce"
        Me.btnAce.Size = New System.Drawing.Size(65, 35)
        Me.btnAce.TabIndex = 9
        Me.btnAce.Tag = "1"
        Me.btnAce.Text = "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&1"
        Me.btnAce.UseVisualStyleBackColor = True
        '
        'btnTwo
        '
        Me.btnTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTwo.Location = New System.Drawing.Point(124, 604)
        Me.btnTwo.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnTwo.Name = "btnTwo"
        Me.btnTwo.Size = New System.Drawing.Size(65, 35)
        Me.btnTwo.TabIndex = 10
        Me.btnTwo.Tag = "2"
        Me.btnTwo.Text = "&2"
        Me.btnTwo.UseVisualStyleBackColor = True
        '
        'btnThree
        '
        Me.btnThree.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnThree.Location = New System.Drawing.Point(197, 604)
        Me.btnThree.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnThree.Name = "btnThree"
        Me.btnThree.Size = New System.Drawing.Size(65, 35)
        Me.btnThree.TabIndex = 11
        Me.btnThree.Tag = "3"
        Me.btnThree.Text = "&3"
        Me.btnThree.UseVisualStyleBackColor = True
        '
        'btnFour
        '
        Me.btnFour.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFour.Location = New System.Drawing.Point(51, 566)
        Me.btnFour.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnFour.Name = "btnFour"
        Me.btnFour.Size = New System.Drawing.Size(65, 35)
        Me.btnFour.TabIndex = 12
        Me.btnFour.Tag = "4"
        Me.btnFour.Text = "&4"
        Me.btnFour.UseVisualStyleBackColor = True
        '
        'btnFive
        '
        Me.btnFive.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFive.Location = New System.Drawing.Point(124, 566)
        Me.btnFive.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnFive.Name = "btnFive"
        Me.btnFive.Size = New System.Drawing.Size(65, 35)
        Me.btnFive.TabIndex = 13
        Me.btnFive.Tag = "5"
        Me.btnFive.Text = "&5"
        Me.btnFive.UseVisualStyleBackColor = True
        '
        'btnSix
        '
        Me.btnSix.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSix.Location = New System.Drawing.Point(197, 567)
        Me.btnSix.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSix.Name = "btnSix"
        Me.btnSix.Size = New System.Drawing.Size(65, 35)
        Me.btnSix.TabIndex = 14
        Me.btnSix.Tag = "6"
        Me.btnSix.Text = "&6"
        Me.btnSix.UseVisualStyleBackColor = True
        '
        'btnSeven
        '
        Me.btnSeven.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeven.Location = New System.Drawing.Point(51, 527)
        Me.btnSeven.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnSeven.Name = "btnSeven"
        Me.btnSeven.Size = New System.Drawing.Size(65, 35)
        Me.btnSeven.TabIndex = 15
        Me.btnSeven.Tag = "7"
        Me.btnSeven.Text = "&7"
        Me.btnSeven.UseVisualStyleBackColor = True
        '
        'btnEight
        '
        Me.btnEight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEight.Location = New System.Drawing.Point(124, 527)
        Me.btnEight.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnEight.Name = "btnEight"
        Me.btnEight.Size = New System.Drawing.Size(65, 35)
        Me.btnEight.TabIndex = 16
        Me.btnEight.Tag = "8"
        Me.btnEight.Text = "&8"
        Me.btnEight.UseVisualStyleBackColor = True
        '
        'btnNine
        '
        Me.btnNine.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNine.Location = New System.Drawing.Point(197, 527)
        Me.btnNine.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnNine.Name = "btnNine"
        Me.btnNine.Size = New System.Drawing.Size(65, 35)
        Me.btnNine.TabIndex = 17
        Me.btnNine.Tag = "9"
        Me.btnNine.Text = "&9"
        Me.btnNine.UseVisualStyleBackColor = True
        '
        'btnTen
        '
        Me.btnTen.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTen.Location = New System.Drawing.Point(51, 643)
        Me.btnTen.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnTen.Name = "btnTen"
        Me.btnTen.Size = New System.Drawing.Size(211, 41)
        Me.btnTen.TabIndex = 18
        Me.btnTen.Tag = "10"
        Me.btnTen.Text = "T J Q K" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&0"
        Me.btnTen.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(286, 395)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 26)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Bet Amount"
        '
        'txtUnitSize
        '
        Me.txtUnitSize.AcceptsReturn = True
        Me.txtUnitSize.AcceptsTab = True
        Me.txtUnitSize.BackColor = System.Drawing.SystemColors.Window
        Me.txtUnitSize.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtUnitSize.Location = New System.Drawing.Point(197, 131)
        Me.txtUnitSize.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtUnitSize.MaxLength = 4
        Me.txtUnitSize.Name = "txtUnitSize"
        Me.txtUnitSize.Size = New System.Drawing.Size(100, 32)
        Me.txtUnitSize.TabIndex = 1
        Me.txtUnitSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUnitSize.WordWrap = False
        '
        'txtDecksUsed
        '
        Me.txtDecksUsed.AcceptsReturn = True
        Me.txtDecksUsed.AcceptsTab = True
        Me.txtDecksUsed.BackColor = System.Drawing.SystemColors.Window
        Me.txtDecksUsed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDecksUsed.Location = New System.Drawing.Point(362, 131)
        Me.txtDecksUsed.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtDecksUsed.MaxLength = 1
        Me.txtDecksUsed.Name = "txtDecksUsed"
        Me.txtDecksUsed.Size = New System.Drawing.Size(100, 32)
        Me.txtDecksUsed.TabIndex = 2
        Me.txtDecksUsed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(192, 100)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 26)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Unit Size"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(357, 100)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 26)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Decks Used"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Consolas", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(47, 227)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 52)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Take Insurance?"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(177, 233)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 26)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "16 vs 10"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(310, 233)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 26)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "12 vs 2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(438, 257)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 26)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "10 vs X"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(286, 498)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 26)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Last 5 Actions"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(286, 604)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 26)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Cards Counted"
        '
        'lbl12v3
        '
        Me.lbl12v3.AutoSize = True
        Me.lbl12v3.Location = New System.Drawing.Point(180, 255)
        Me.lbl12v3.Name = "lbl12v3"
        Me.lbl12v3.Size = New System.Drawing.Size(96, 26)
        Me.lbl12v3.TabIndex = 33
        Me.lbl12v3.Text = "12 vs 3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(310, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 26)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "15 vs 10"
        '
        'lblInsurance
        '
        Me.lblInsurance.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblInsurance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInsurance.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.lblInsurance.ForeColor = System.Drawing.SystemColors.Window
        Me.lblInsurance.Location = New System.Drawing.Point(51, 283)
        Me.lblInsurance.Name = "lblInsurance"
        Me.lblInsurance.Size = New System.Drawing.Size(90, 37)
        Me.lblInsurance.TabIndex = 37
        Me.lblInsurance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl16v10
        '
        Me.lbl16v10.BackColor = System.Drawing.SystemColors.WindowText
        Me.lbl16v10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16v10.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.lbl16v10.ForeColor = System.Drawing.SystemColors.Window
        Me.lbl16v10.Location = New System.Drawing.Point(182, 283)
        Me.lbl16v10.Name = "lbl16v10"
        Me.lbl16v10.Size = New System.Drawing.Size(90, 37)
        Me.lbl16v10.TabIndex = 38
        Me.lbl16v10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl12v2
        '
        Me.lbl12v2.BackColor = System.Drawing.SystemColors.WindowText
        Me.lbl12v2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12v2.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.lbl12v2.ForeColor = System.Drawing.SystemColors.Window
        Me.lbl12v2.Location = New System.Drawing.Point(308, 283)
        Me.lbl12v2.Name = "lbl12v2"
        Me.lbl12v2.Size = New System.Drawing.Size(90, 37)
        Me.lbl12v2.TabIndex = 39
        Me.lbl12v2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10vX
        '
        Me.lbl10vX.BackColor = System.Drawing.SystemColors.WindowText
        Me.lbl10vX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10vX.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.lbl10vX.ForeColor = System.Drawing.SystemColors.Window
        Me.lbl10vX.Location = New System.Drawing.Point(443, 283)
        Me.lbl10vX.Name = "lbl10vX"
        Me.lbl10vX.Size = New System.Drawing.Size(90, 37)
        Me.lbl10vX.TabIndex = 40
        Me.lbl10vX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCardsCounted
        '
        Me.lblCardsCounted.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblCardsCounted.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCardsCounted.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.lblCardsCounted.ForeColor = System.Drawing.SystemColors.Window
        Me.lblCardsCounted.Location = New System.Drawing.Point(291, 633)
        Me.lblCardsCounted.Name = "lblCardsCounted"
        Me.lblCardsCounted.Size = New System.Drawing.Size(247, 50)
        Me.lblCardsCounted.TabIndex = 42
        Me.lblCardsCounted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Consolas", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label11.Location = New System.Drawing.Point(99, 195)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(375, 32)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Your Hand vs Dealer Hand"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.Label12.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label12.Location = New System.Drawing.Point(44, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 32)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Inputs"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.Label13.Location = New System.Drawing.Point(54, 379)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 51)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "Running" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Count"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStrategy
        '
        Me.lblStrategy.Font = New System.Drawing.Font("Consolas", 12.0!)
        Me.lblStrategy.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStrategy.Location = New System.Drawing.Point(51, 47)
        Me.lblStrategy.Name = "lblStrategy"
        Me.lblStrategy.Size = New System.Drawing.Size(482, 41)
        Me.lblStrategy.TabIndex = 46
        Me.lblStrategy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLast5Actions
        '
        Me.lblLast5Actions.BackColor = System.Drawing.SystemColors.InfoText
        Me.lblLast5Actions.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.lblLast5Actions.ForeColor = System.Drawing.SystemColors.Window
        Me.lblLast5Actions.Location = New System.Drawing.Point(291, 527)
        Me.lblLast5Actions.Name = "lblLast5Actions"
        Me.lblLast5Actions.ReadOnly = True
        Me.lblLast5Actions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblLast5Actions.Size = New System.Drawing.Size(247, 50)
        Me.lblLast5Actions.TabIndex = 47
        Me.lblLast5Actions.TabStop = False
        Me.lblLast5Actions.Text = ""
        Me.lblLast5Actions.WordWrap = False
        '
        'lblBetAmount
        '
        Me.lblBetAmount.BackColor = System.Drawing.SystemColors.MenuText
        Me.lblBetAmount.Font = New System.Drawing.Font("Consolas", 12.0!)
        Me.lblBetAmount.ForeColor = System.Drawing.SystemColors.Window
        Me.lblBetAmount.Location = New System.Drawing.Point(291, 424)
        Me.lblBetAmount.Multiline = False
        Me.lblBetAmount.Name = "lblBetAmount"
        Me.lblBetAmount.ReadOnly = True
        Me.lblBetAmount.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblBetAmount.Size = New System.Drawing.Size(137, 50)
        Me.lblBetAmount.TabIndex = 48
        Me.lblBetAmount.TabStop = False
        Me.lblBetAmount.Text = ""
        Me.lblBetAmount.WordWrap = False
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.SystemColors.MenuText
        Me.lblCount.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCount.ForeColor = System.Drawing.SystemColors.Window
        Me.lblCount.Location = New System.Drawing.Point(51, 433)
        Me.lblCount.MaxLength = 3
        Me.lblCount.Name = "lblCount"
        Me.lblCount.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblCount.Size = New System.Drawing.Size(128, 50)
        Me.lblCount.TabIndex = 49
        Me.lblCount.TabStop = False
        Me.lblCount.Text = ""
        Me.lblCount.WordWrap = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Consolas", 7.0!)
        Me.Label14.Location = New System.Drawing.Point(185, 379)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 67)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Count"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrueCount
        '
        Me.lblTrueCount.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblTrueCount.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.lblTrueCount.ForeColor = System.Drawing.SystemColors.Window
        Me.lblTrueCount.Location = New System.Drawing.Point(185, 449)
        Me.lblTrueCount.Multiline = False
        Me.lblTrueCount.Name = "lblTrueCount"
        Me.lblTrueCount.ReadOnly = True
        Me.lblTrueCount.Size = New System.Drawing.Size(77, 34)
        Me.lblTrueCount.TabIndex = 51
        Me.lblTrueCount.Text = ""
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'btnUndo
        '
        Me.btnUndo.Font = New System.Drawing.Font("Consolas", 6.0!)
        Me.btnUndo.Location = New System.Drawing.Point(471, 498)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(67, 30)
        Me.btnUndo.TabIndex = 52
        Me.btnUndo.TabStop = False
        Me.btnUndo.Text = "&Undo"
        Me.btnUndo.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(191.0!, 191.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(574, 722)
        Me.Controls.Add(Me.btnUndo)
        Me.Controls.Add(Me.lblTrueCount)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblBetAmount)
        Me.Controls.Add(Me.lblLast5Actions)
        Me.Controls.Add(Me.lblStrategy)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblCardsCounted)
        Me.Controls.Add(Me.lbl10vX)
        Me.Controls.Add(Me.lbl12v2)
        Me.Controls.Add(Me.lbl16v10)
        Me.Controls.Add(Me.lblInsurance)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl12v3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDecksUsed)
        Me.Controls.Add(Me.txtUnitSize)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnTen)
        Me.Controls.Add(Me.btnNine)
        Me.Controls.Add(Me.btnEight)
        Me.Controls.Add(Me.btnSeven)
        Me.Controls.Add(Me.btnSix)
        Me.Controls.Add(Me.btnFive)
        Me.Controls.Add(Me.btnFour)
        Me.Controls.Add(Me.btnThree)
        Me.Controls.Add(Me.btnTwo)
        Me.Controls.Add(Me.btnAce)
        Me.Controls.Add(Me.btnPlus)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Consolas", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Blackjack Card Counter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnAce As System.Windows.Forms.Button
    Friend WithEvents btnTwo As System.Windows.Forms.Button
    Friend WithEvents btnThree As System.Windows.Forms.Button
    Friend WithEvents btnFour As System.Windows.Forms.Button
    Friend WithEvents btnFive As System.Windows.Forms.Button
    Friend WithEvents btnSix As System.Windows.Forms.Button
    Friend WithEvents btnSeven As System.Windows.Forms.Button
    Friend WithEvents btnEight As System.Windows.Forms.Button
    Friend WithEvents btnNine As System.Windows.Forms.Button
    Friend WithEvents btnTen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUnitSize As System.Windows.Forms.TextBox
    Friend WithEvents txtDecksUsed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StrategyCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasicStrategyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl12v3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblInsurance As System.Windows.Forms.Label
    Friend WithEvents lbl16v10 As System.Windows.Forms.Label
    Friend WithEvents lbl12v2 As System.Windows.Forms.Label
    Friend WithEvents lbl10vX As System.Windows.Forms.Label
    Friend WithEvents lblCardsCounted As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Casinocom100UpTo400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dimes100UpTo250ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bet365100UpTo200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartyCasino100UpTo750ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WilliamHill150UpTo150ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStrategy As System.Windows.Forms.Label
    Friend WithEvents StrategyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLast5Actions As System.Windows.Forms.RichTextBox
    Friend WithEvents lblBetAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCount As System.Windows.Forms.RichTextBox
    Friend WithEvents UndoLastActionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstructionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnterLicenseKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrequentlyAskedQuestionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblTrueCount As System.Windows.Forms.RichTextBox
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents btnUndo As System.Windows.Forms.Button
    Friend WithEvents CasinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BetfredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GalaCasinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterCasinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MansionCasinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnibetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitanCasinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BovadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
