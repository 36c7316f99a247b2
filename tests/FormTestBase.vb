Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the default instance of Form1 on a strategies file of its own, with no saved
''' strategy and no license key, and puts the user's settings back afterwards.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    ''' <summary>
    ''' Both fields point at the project's default instances, so the tests and the program read and
    ''' write one settings object and one default instance per form.
    ''' </summary>
    Friend Shared ReadOnly Settings As Global.BlackjackCardCounter.My.MySettings = Global.BlackjackCardCounter.My.MySettings.Default
    Friend Shared ReadOnly Forms As Global.BlackjackCardCounter.My.MyProject.MyForms = Global.BlackjackCardCounter.My.MyProject.Forms
    ''' <summary>
    ''' One fixed file is rewritten by every test's constructor, which works only because the
    ''' assembly attribute above turns off parallel test runs.
    ''' </summary>
    Protected Shared ReadOnly StrategiesFile As String = Path.Combine(Path.GetTempPath(), "blackjack-test-strategies.txt")
    ''' <summary>
    ''' Two file strategies, each a name, a B or U type letter with a level, and ten numbers; the
    ''' tests compare against this exact text, trailing line feed included.
    ''' </summary>
    Protected Const Strategies As String = "Hi-Lo,B1,-1,1,1,1,1,1,0,0,0,-1" & vbLf & "Zen Count,B2,-1,1,1,2,2,2,1,0,0,-2" & vbLf

    ''' <summary>
    ''' Field initialisers run before the constructor body, so these capture the user's own values
    ''' before New blanks them.
    ''' </summary>
    Private ReadOnly savedStrategy As String = Settings.CurrentStrategy
    Private ReadOnly savedKey As String = Settings.MyLicenseKey

    Protected Sub New()
        Settings.CurrentStrategy = ""
        Settings.MyLicenseKey = ""
        File.WriteAllText(StrategiesFile, Strategies)
        GlobalVariables.StrategiesFile = StrategiesFile
    End Sub

    Protected Function StartForm1(Optional licenseKey As String = "") As Form1
        ' The key is set before Show so that Form1 sees it when it loads.
        Settings.MyLicenseKey = licenseKey
        ' Once a test disposes Form1, the default instance property returns a fresh form, which is
        ' how the tests make a second start.
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    Protected Shared Function StrategyMenuItem(form As Form1, name As String) As ToolStripMenuItem
        ' Items are looked up by their Name; an absent name yields Nothing, which the tests use to
        ' show that an item is gone.
        Return CType(form.StrategyToolStripMenuItem.DropDownItems(name), ToolStripMenuItem)
    End Function

    ''' <summary>
    ''' Runs the action while a timer reads and closes every message box it opens.
    ''' </summary>
    Protected Shared Function MessagesFrom(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 20}
            ' MsgBox blocks inside its own message loop, and this timer ticks there every 20 ms,
            ' so action returns only after each box it opened has been read and closed.
            AddHandler timer.Tick,
                Sub()
                    ' The open forms are copied first because closing one changes
                    ' Application.OpenForms; any visible form with a private msgbox_text instance
                    ' field counts as a message box.
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing AndAlso box.Visible Then
                            texts.Add(CStr(text.GetValue(box)))
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied because disposing a form takes it out of OpenForms; the settings are
        ' then restored and saved so the user's real values outlast the run.
        For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            openForm.Dispose()
        Next
        Settings.CurrentStrategy = savedStrategy
        Settings.MyLicenseKey = savedKey
        Settings.Save()
    End Sub

End Class
