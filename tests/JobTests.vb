Imports System.Threading

''' <summary>
''' One test for each job of the program, driven through the default instance of Form1.
''' </summary>
Public Class JobTests
    Inherits FormTestBase

    <Fact>
    Public Sub Start_ShowsRedSevenWithUnitSizeTenEightDecksAndCountMinus16()
        ' With no saved strategy and no key, Red Seven is loaded; its count starts at -2 per deck,
        ' so 8 decks give 8 × -2 = -16.
        Dim form As Form1 = StartForm1()

        Assert.Equal("Red Seven (U1)", form.lblStrategy.Text)
        Assert.True(StrategyMenuItem(form, "StrategyRed Seven").Checked)
        Assert.Equal("10", form.txtUnitSize.Text)
        Assert.Equal("8", form.txtDecksUsed.Text)
        Assert.Equal("-16", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub CardButton_UpdatesEveryReadout()
        Dim form As Form1 = StartForm1()

        ' A seven moves Red Seven's count by half, -16 to -15.5; the true count reads N/A; 416 is
        ' 8 decks × 52 cards; and the deck box locks once counting starts.
        form.btnSeven.PerformClick()

        Assert.Equal("-15.5", form.lblCount.Text)
        Assert.Equal("N/A", form.lblTrueCount.Text)
        Assert.Equal("10", form.lblBetAmount.Text)
        Assert.Equal("NO", form.lblInsurance.Text)
        Assert.Equal({"HIT", "HIT", "HIT"}, {form.lbl16v10.Text, form.lbl12v2.Text, form.lbl10vX.Text})
        Assert.Equal("1 of 416", form.lblCardsCounted.Text)
        Assert.Equal("  7", form.lblLast5Actions.Text)
        Assert.False(form.txtDecksUsed.Enabled)
    End Sub

    <Fact>
    Public Sub PlusAndMinus_AdjustTheCountByOne()
        Dim form As Form1 = StartForm1()

        ' Plus and minus move the count by one each, and every entry in the last-actions label
        ' takes three characters, two spaces and the symbol.
        form.btnPlus.PerformClick()
        Assert.Equal("-15", form.lblCount.Text)
        form.btnMinus.PerformClick()
        form.btnMinus.PerformClick()

        Assert.Equal("-17", form.lblCount.Text)
        Assert.Equal("  +  -  -", form.lblLast5Actions.Text)
    End Sub

    <Fact>
    Public Sub Undo_ButtonAndMenu_TakeBackTheLastCards()
        Dim form As Form1 = StartForm1()
        ' A two raises the count from -16 to -15 and an ace lowers it back to -16; each undo, from
        ' the button or the menu item, takes one card off the count, the label and the cards
        ' counted.
        form.btnTwo.PerformClick()
        form.btnAce.PerformClick()

        form.btnUndo.PerformClick()
        Assert.Equal("-15", form.lblCount.Text)
        Assert.Equal("  2", form.lblLast5Actions.Text)
        Assert.Equal("1 of 416", form.lblCardsCounted.Text)

        form.UndoLastActionToolStripMenuItem.PerformClick()
        Assert.Equal("-16", form.lblCount.Text)
        Assert.Equal("", form.lblLast5Actions.Text)
        Assert.Equal("0 of 416", form.lblCardsCounted.Text)
    End Sub

    <Fact>
    Public Sub Reset_ButtonAndMenu_StartTheCountAgain()
        Dim form As Form1 = StartForm1()
        ' The same checks run once for the button and once for the menu item; a reset empties the
        ' cards-counted label rather than showing "0 of 416", and unlocks the deck box.
        For Each reset As Action In {Sub() form.btnReset.PerformClick(), Sub() form.MenuReset.PerformClick()}
            form.btnTwo.PerformClick()

            reset()

            Assert.Equal("-16", form.lblCount.Text)
            Assert.Equal("", form.lblCardsCounted.Text)
            Assert.Equal("", form.lblLast5Actions.Text)
            Assert.True(form.txtDecksUsed.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub UnitSizeAndDecks_TakeNumbersOnlyAndDecksRestartTheCount()
        Dim form As Form1 = StartForm1()
        ' Text that is not a number is replaced with 1 as soon as it is set.
        form.txtUnitSize.Text = "x"
        Assert.Equal("1", form.txtUnitSize.Text)

        form.btnTwo.PerformClick()
        ' Changing the decks throws away the card already counted and restarts at -2 per deck:
        ' after a two, 2 decks give -4, not -3, and the chart title follows the deck count.
        form.txtDecksUsed.Text = "2"
        Assert.Equal("-4", form.lblCount.Text)
        Assert.Equal("Basic Strategy - Double Deck", Forms.boxBasicStrategy.Text)

        ' "x" becomes 1 deck, so the count restarts at -2 and the single-deck chart is used.
        form.txtDecksUsed.Text = "x"
        Assert.Equal("1", form.txtDecksUsed.Text)
        Assert.Equal("-2", form.lblCount.Text)
        Assert.Equal("Basic Strategy - Single Deck", Forms.boxBasicStrategy.Text)
    End Sub

    <Fact>
    Public Sub ChosenBuiltInStrategy_IsRememberedAtTheNextStart()
        Dim form As Form1 = StartForm1()

        ' Picking a built-in strategy unticks the one before it; disposing and starting again
        ' reads the choice back from settings, with its type and level in brackets.
        StrategyMenuItem(form, "StrategyUston SS").PerformClick()
        Assert.Equal("Uston SS (U3)", form.lblStrategy.Text)
        Assert.False(StrategyMenuItem(form, "StrategyRed Seven").Checked)
        form.Dispose()

        form = StartForm1()
        Assert.Equal("Uston SS (U3)", form.lblStrategy.Text)
        Assert.True(StrategyMenuItem(form, "StrategyUston SS").Checked)
    End Sub

    <Fact>
    Public Sub ViewBasicStrategy_OpensTheChartBesideTheMainWindow()
        Dim form As Form1 = StartForm1()

        ' At 8 decks the multi-deck chart is shown, with its top-left corner on the main window's
        ' top-right corner.
        form.BasicStrategyToolStripMenuItem.PerformClick()

        Assert.True(Forms.boxBasicStrategy.Visible)
        Assert.Equal("Basic Strategy - Multi Deck", Forms.boxBasicStrategy.Text)
        Assert.NotNull(Forms.boxBasicStrategy.BackgroundImage)
        Assert.Equal(New System.Drawing.Point(form.Right, form.Top), Forms.boxBasicStrategy.Location)
    End Sub

    <Fact>
    Public Sub ViewInstructions_OpensTheTextBesideTheMainWindow()
        Dim form As Form1 = StartForm1()

        ' The instructions window opens at the same spot beside the main window.
        form.InstructionsToolStripMenuItem.PerformClick()

        Assert.True(Forms.frmInstructions.Visible)
        Assert.Contains("Strategy menu", Forms.frmInstructions.Label1.Text)
        Assert.Equal(New System.Drawing.Point(form.Right, form.Top), Forms.frmInstructions.Location)
    End Sub

    <Fact>
    Public Sub HelpAbout_ShowsTheAssemblyInformation()
        Dim form As Form1 = StartForm1()

        ' Every value checked here comes from the assembly information read at load.
        form.MenuAbout.PerformClick()

        Dim about As AboutBox1 = Forms.AboutBox1
        Assert.True(about.Visible)
        Assert.Equal("About Blackjack Card Counter", about.Text)
        Assert.Equal("Blackjack Card Counter", about.LabelProductName.Text)
        Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
        Assert.StartsWith("A card-counting aid", about.TextBoxDescription.Text)
    End Sub

    <Fact>
    Public Sub EnterLicenseKey_KeyRefusedByTheServer_IsNotKept()
        ' Console output is captured so the test can wait, up to 5 s, for the listener to print
        ' that it is listening before any request goes out.
        Dim serverLog As New StringWriter()
        Console.SetOut(serverLog)
        ' A background thread lets the run end while Main is still looping; Main answers INVALID
        ' to every request it gets.
        Dim server As New Thread(Sub() LicenseServer.LicenseServer.Main({"8931"})) With {.IsBackground = True}
        server.Start()
        SpinWait.SpinUntil(Function() serverLog.ToString().Contains("listening"), 5000)
        ' With http_proxy aimed at the listener, the request reaches it and its request line
        ' carries the full address with the escaped key, which the first assertion below looks
        ' for.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:8931")
        Dim form As Form1 = StartForm1()

        form.EnterLicenseKeyToolStripMenuItem.PerformClick()
        Forms.frmRegister.txtLicenseKey.Text = "ABCD-1234"
        ' The refused key brings exactly one message box; afterwards the saved key is still empty
        ' and the Register item is still in the Strategy menu.
        Dim messages = MessagesFrom(Sub() Forms.frmRegister.btnRegister.PerformClick())

        Assert.Contains("GET http://www.strategy-site.example/license/?key=ABCD-1234", serverLog.ToString())
        Assert.Equal({"Sorry, but this license key was not accepted."}, messages)
        Assert.Equal("", Settings.MyLicenseKey)
        Assert.NotNull(StrategyMenuItem(form, "StrategyRegister"))
    End Sub

    <Fact>
    Public Sub WithLicense_StrategyMenuListsTheFileAndLoadsTheChosenOne()
        ' With a key the file's strategies are listed; Hi-Lo is balanced, so its count starts at 0
        ' rather than -16.
        Dim form As Form1 = StartForm1("TEST-KEY")

        StrategyMenuItem(form, "StrategyHi-Lo").PerformClick()

        Assert.Equal("Hi-Lo (B1)", form.lblStrategy.Text)
        Assert.Equal("0", form.lblCount.Text)
        Assert.True(StrategyMenuItem(form, "StrategyHi-Lo").Checked)
        Assert.False(StrategyMenuItem(form, "StrategyRed Seven").Checked)
        form.Dispose()

        ' This start has no key, so the saved Hi-Lo choice is not offered and Red Seven is shown
        ' and ticked instead.
        form = StartForm1()
        Assert.Equal("Red Seven (U1)", form.lblStrategy.Text)
        Assert.True(StrategyMenuItem(form, "StrategyRed Seven").Checked)
    End Sub

    <Fact>
    Public Sub EditStrategies_SaveWritesTheFileRebuildsTheMenuAndReloads()
        Dim form As Form1 = StartForm1("TEST-KEY")
        StrategyMenuItem(form, "StrategyHi-Lo").PerformClick()
        ' The editor shows the file just as written, trailing line feed included.
        StrategyMenuItem(form, "StrategyEdit").PerformClick()
        Dim editor As frmStrategies = Forms.frmStrategies
        Assert.Equal(Strategies, editor.txtStrategiesFile.Text)

        ' The leading blank line and the one between strategies are dropped on save, as the
        ' ReadAllLines check shows, and Hi-Lo changes from B1 to U2.
        editor.txtStrategiesFile.Text = vbLf & "Hi-Lo,U2,-1,1,1,1,1,1,0,0,0,-1" & vbLf & vbLf & "Mine,B1,0,1,1,1,1,0,0,0,0,-1" & vbLf
        Dim messages = MessagesFrom(Sub() editor.btnStrategiesSave.PerformClick())

        Assert.Equal({"Strategies Saved!"}, messages)
        Assert.Equal({"Hi-Lo,U2,-1,1,1,1,1,1,0,0,0,-1", "Mine,B1,0,1,1,1,1,0,0,0,0,-1"}, File.ReadAllLines(StrategiesFile))
        ' The menu is rebuilt from the new file, so Mine appears and Zen Count is gone; Hi-Lo,
        ' still chosen, reloads as U2, so its count restarts at -16 instead of 0.
        Assert.NotNull(StrategyMenuItem(form, "StrategyMine"))
        Assert.Null(StrategyMenuItem(form, "StrategyZen Count"))
        Assert.Equal("Hi-Lo (U2)", form.lblStrategy.Text)
        Assert.Equal("-16", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub WebLink_HandsTheAddressToTheBrowser()
        ' BROWSER will name a shell script that appends its first argument and a line feed to this
        ' file.
        Dim opened As String = Path.Combine(Path.GetTempPath(), "blackjack-test-opened.txt")
        Dim browser As String = Path.Combine(Path.GetTempPath(), "blackjack-test-browser.sh")
        File.Delete(opened)
        File.WriteAllText(browser, "echo ""$1"" >> " & opened & vbLf)
        Dim savedBrowser As String = Environment.GetEnvironmentVariable("BROWSER")
        Environment.SetEnvironmentVariable("BROWSER", "sh " & browser)
        Try
            Dim form As Form1 = StartForm1()

            form.FrequentlyAskedQuestionsToolStripMenuItem.PerformClick()

            ' The trailing line feed marks a finished write; the trimmed file must hold only the
            ' FAQ address, and the main window must still be open.
            Assert.True(SpinWait.SpinUntil(Function() File.Exists(opened) AndAlso File.ReadAllText(opened).EndsWith(vbLf), 10000))
            Assert.Equal("http://www.strategy-site.example/faq/", File.ReadAllText(opened).Trim())
            Assert.True(form.Visible)
        Finally
            ' BROWSER is put back even when an assertion fails.
            Environment.SetEnvironmentVariable("BROWSER", savedBrowser)
        End Try
    End Sub

    <Fact>
    Public Sub FileExit_ClosesTheMainWindow()
        Dim form As Form1 = StartForm1()

        form.ExitToolStripMenuItem1.PerformClick()
        ' Takes the quit message that Exit posts, so it cannot end a later message box.
        Application.DoEvents()

        ' Exit must dispose the main window, not merely hide it.
        Assert.True(form.IsDisposed)
    End Sub

End Class
