''' <summary>
''' The rules that the jobs rest on: bets, tips, true count, the shoe, undo, strategy loading,
''' the Strategy menu and the checks of Save in Edit Strategies.
''' </summary>
Public Class RuleTests
    Inherits FormTestBase

    ''' <summary>
    ''' Setting decks restarts Red Seven at -2 per deck; each plus then records read() under the
    ''' count it shows, and since plus only raises the count, every key is written once.
    ''' </summary>
    Private Shared Function CountAndRead(form As Form1, decks As String, clicks As Integer, read As Func(Of String)) As Dictionary(Of String, String)
        form.txtDecksUsed.Text = decks
        Dim seen As New Dictionary(Of String, String)
        For click As Integer = 1 To clicks
            form.btnPlus.PerformClick()
            seen(form.lblCount.Text) = read()
        Next
        Return seen
    End Function

    <Theory>
    <InlineData("1", "-1=10 0=20 1=20 2=40 20=40")>
    <InlineData("2", "-1=10 0=20 3=20 4=30 5=30 6=40 7=40 8=60 20=60")>
    <InlineData("8", "-1=10 0=20 5=20 6=30 7=30 8=40 11=40 12=60 15=60 16=80 20=80")>
    Public Sub BetAmount_FollowsTheBandsForTheDeckCount(decks As String, expected As String)
        Dim form As Form1 = StartForm1()

        ' Thirty-six clicks always pass count 20: 1 deck covers -1 to 34, 8 decks -15 to 20. With
        ' a unit of 10 the bands widen with decks; at 8 decks the bet is 30 from count 6, 40 from
        ' 8, 60 from 12 and 80 from 16.
        Dim bets = CountAndRead(form, decks, 36, Function() form.lblBetAmount.Text)

        For Each pair As String In expected.Split(" "c)
            ' Each pair is rebuilt from the recorded bet, so a failure shows the count and the bet
            ' side by side.
            Assert.Equal(pair, pair.Split("="c)(0) & "=" & bets(pair.Split("="c)(0)))
        Next
    End Sub

    <Fact>
    Public Sub HandTips_SwitchAtCountsZeroAndTwo()
        Dim form As Form1 = StartForm1()

        ' One deck starts at -2, so the four clicks show the counts -1, 0, 1 and 2.
        Dim tips = CountAndRead(form, "1", 4, Function() form.lbl16v10.Text & " " & form.lbl12v2.Text & " " & form.lbl10vX.Text)

        Assert.Equal("HIT HIT HIT", tips("-1"))
        Assert.Equal("STAND HIT HIT", tips("0"))
        Assert.Equal("STAND HIT HIT", tips("1"))
        Assert.Equal("STAND STAND DOUBLE", tips("2"))
    End Sub

    <Fact>
    Public Sub Insurance_YesOnlyAboveFourPerDeck_TensCountMinusTwo()
        Dim form As Form1 = StartForm1()
        form.txtDecksUsed.Text = "1"
        ' Four twos at one deck leave insurance at NO; a nine then makes it YES and a ten NO
        ' again, and undo walks back through the same answers.
        For card As Integer = 1 To 4
            form.btnTwo.PerformClick()
        Next
        Assert.Equal("NO", form.lblInsurance.Text)

        form.btnNine.PerformClick()
        Assert.Equal("YES", form.lblInsurance.Text)

        form.btnTen.PerformClick()
        Assert.Equal("NO", form.lblInsurance.Text)

        form.btnUndo.PerformClick()
        Assert.Equal("YES", form.lblInsurance.Text)
        form.btnUndo.PerformClick()
        Assert.Equal("NO", form.lblInsurance.Text)
    End Sub

    <Fact>
    Public Sub TrueCount_BalancedDividesByLevelAndDecksLeft_UnbalancedIsNA()
        Dim form As Form1 = StartForm1()
        ' Zen Count is balanced with level 2 and counts a four as 2. The expected figures fit
        ' count / level / decks left, with decks left taken before the current card: 2 / 2 /
        ' (52/52) = 1, then 4 / 2 / (51/52) ≈ 2.04.
        form.LoadStrategy("Zen Count")
        form.txtDecksUsed.Text = "1"

        form.btnFour.PerformClick()
        Assert.Equal("1", form.lblTrueCount.Text)
        form.btnFour.PerformClick()
        Assert.Equal("2.04", form.lblTrueCount.Text)

        ' Uston SS is unbalanced, so the true count reads N/A.
        form.LoadStrategy("Uston SS")
        form.btnFour.PerformClick()
        Assert.Equal("N/A", form.lblTrueCount.Text)
    End Sub

    <Fact>
    Public Sub LastCardOfTheShoe_SaysAllCardsCountedAndResets()
        Dim form As Form1 = StartForm1()
        ' Each plus counts as a card, so 51 clicks at one deck leave one card; the 52nd brings the
        ' message, empties the cards counted and restarts at -2.
        CountAndRead(form, "1", 51, Function() "")
        Assert.Equal("51 of 52", form.lblCardsCounted.Text)

        Dim messages = MessagesFrom(Sub() form.btnPlus.PerformClick())

        Assert.Equal({"All Cards Counted!"}, messages)
        Assert.Equal("", form.lblCardsCounted.Text)
        Assert.Equal("-2", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub Undo_ReversesPlusAndMinusAndReachesPastTheFiveShown()
        Dim form As Form1 = StartForm1()
        ' Red Seven's two to five each add one and plus and minus cancel: -16 + 4 + 1 - 1 = -12;
        ' the label keeps only the last five, so the two drops out.
        For Each button As Button In {form.btnTwo, form.btnThree, form.btnFour, form.btnFive, form.btnPlus, form.btnMinus}
            button.PerformClick()
        Next
        Assert.Equal("  3  4  5  +  -", form.lblLast5Actions.Text)
        Assert.Equal("-12", form.lblCount.Text)

        ' Undo reverses plus and minus like cards; once both are gone, the two, older than the
        ' five shown, comes back into the label and four cards remain counted.
        form.btnUndo.PerformClick()
        Assert.Equal("-11", form.lblCount.Text)
        form.btnUndo.PerformClick()
        Assert.Equal("-12", form.lblCount.Text)

        Assert.Equal("  2  3  4  5", form.lblLast5Actions.Text)
        Assert.Equal("4 of 416", form.lblCardsCounted.Text)
    End Sub

    <Fact>
    Public Sub SavedStrategyNoLongerInTheFile_SaysSoAtStartAndFallsBackToRedSeven()
        Settings.CurrentStrategy = "Gone"
        Dim form As Form1 = Nothing

        ' The message box opens while the form loads, so the start runs inside MessagesFrom and
        ' form is assigned there.
        Dim messages = MessagesFrom(Sub() form = StartForm1())

        Assert.Equal({"Sorry, but this strategy could not be loaded."}, messages)
        Assert.Equal("Red Seven (U1)", form.lblStrategy.Text)
        Assert.True(StrategyMenuItem(form, "StrategyRed Seven").Checked)
    End Sub

    <Fact>
    Public Sub CardButton_StrategyLineWithTheWrongFieldCount_ShowsAnError()
        ' This line has five fields; the menu still lists it because it has a comma, but the error
        ' comes only when a card is counted, and the count stays at -16.
        File.WriteAllText(StrategiesFile, "Short,U1,-1,1,1")
        Dim form As Form1 = StartForm1("TEST-KEY")
        StrategyMenuItem(form, "StrategyShort").PerformClick()

        Dim messages = MessagesFrom(Sub() form.btnTwo.PerformClick())

        Assert.Equal({"Sorry, but there is something wrong with this strategy!"}, messages)
        Assert.Equal("-16", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub StrategyMenu_SkipsBlankCommentAndCommaLessLines()
        ' The comment, the blank line and the line without a comma are all skipped; the menu shows
        ' the built-ins, a separator with no text, Edit, another separator and then the file's
        ' strategies.
        File.WriteAllText(StrategiesFile, "# my counts" & vbLf & vbLf & "No comma here" & vbLf & Strategies)

        Dim form As Form1 = StartForm1("TEST-KEY")

        Dim names = form.StrategyToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Text)
        Assert.Equal({"Red Seven", "Uston SS", "", "Edit Strategies...", "", "Hi-Lo", "Zen Count"}, names)
    End Sub

    <Fact>
    Public Sub StrategyMenu_StopsAtFiftyLinesCountingBlankOnes()
        File.WriteAllText(StrategiesFile, vbLf & String.Join(vbLf, Enumerable.Range(1, 60).Select(Function(n) "S" & n & ",B1,1,1,1,1,1,1,1,1,1,1")))
        Dim form As Form1 = Nothing

        Dim messages = MessagesFrom(Sub() form = StartForm1("TEST-KEY"))

        Assert.Equal({"Sorry, but you can only load 50 strategies!"}, messages)
        Assert.NotNull(StrategyMenuItem(form, "StrategyS49"))
        Assert.Null(StrategyMenuItem(form, "StrategyS50"))
    End Sub

    <Fact>
    Public Sub StrategyMenu_WithoutLicense_OffersRegistrationAndReadsNoFile()
        ' The file is deleted, yet without a key the menu comes out the same, offering only
        ' registration.
        File.Delete(StrategiesFile)

        Dim form As Form1 = StartForm1()

        Dim names = form.StrategyToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Text)
        Assert.Equal({"Red Seven", "Uston SS", "", "Register to add your own!"}, names)
    End Sub

    <Theory>
    <InlineData(" ,B1,-1,1,1,1,1,1,0,0,0,-1", "LINE 1: Strategy name cannot be blank.")>
    <InlineData(vbLf & "Mine,C1,-1,1,1,1,1,1,0,0,0,-1", "LINE 2: For field 2, the card counting type must be B or U (i.e. U3)")>
    <InlineData("Mine,U6,-1,1,1,1,1,1,0,0,0,-1", "LINE 1: For field 2, the card counting level must be between 1 and 5 (i.e. U3)")>
    <InlineData("Mine,UX,-1,1,1,1,1,1,0,0,0,-1", "LINE 1: For field 2, the card counting level must be between 1 and 5 (i.e. U3)")>
    <InlineData("Mine,U1,-1,1,1,1,1,1,0,0,0,10", "Sorry, but please check the formatting of your strategy in line: 1")>
    <InlineData("Mine,U1,-1,1,1,1,1,1,0,0,0,x", "Sorry, but please check the formatting of your strategy in line: 1")>
    <InlineData("Mine,U1,-1,1,1,1,1,1,0,0,0", "Sorry, but please check the formatting of your strategy in line: 1")>
    Public Sub EditStrategies_SaveRefusesABadLineAndKeepsTheFile(text As String, expected As String)
        Dim form As Form1 = StartForm1("TEST-KEY")
        StrategyMenuItem(form, "StrategyEdit").PerformClick()
        Forms.frmStrategies.txtStrategiesFile.Text = Strategies & text

        Dim messages = MessagesFrom(Sub() Forms.frmStrategies.btnStrategiesSave.PerformClick())

        ' Each expected message is shifted by the two good lines before being compared.
        Assert.Equal({expected.Replace("LINE 1", "LINE 3").Replace("LINE 2", "LINE 4").Replace("line: 1", "line: 3")}, messages)
        ' A refused save leaves the file exactly as the constructor wrote it.
        Assert.Equal(Strategies, File.ReadAllText(StrategiesFile))
    End Sub

End Class
