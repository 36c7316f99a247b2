' Runs a blackjack card-counting helper window. Card buttons add the current strategy's per-card
' value to a running count held as text in lblCount. Each action then refreshes the insurance,
' play, true-count and bet labels, the cards-counted tally and a short action history. A strategy
' is a comma-separated record of a name, a counter type and ten card values, taken from one of two
' built-in records or from the strategies file, and held in arrStrategy and strCCType. The labels
' themselves are the shared state: every check re-reads their text as numbers. Reset has to set
' the starting count before counting begins, and after the first action the deck and unit boxes
' stay locked until the next Reset.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Upper bound for a loaded strategy array, so a valid record has exactly 12 fields: index 0
    ''' name, index 1 counter type, indices 2 to 11 the values for card tags 1 to 10.
    ''' </summary>
    Public arrStrategyNum As Integer = 11
    ''' <summary>
    ''' Replaced as a whole by Split in LoadStrategy, so its length afterwards is whatever the
    ''' record line held; ButtonClickHandler checks that length before indexing.
    ''' </summary>
    Public arrStrategy(arrStrategyNum) As String

    ''' <summary>
    ''' Full history of actions, each padded to three characters, so undo can remove exactly the
    ''' last three characters; only the tail is shown on screen.
    ''' </summary>
    Dim strAllActions As String
    ''' <summary>
    ''' Fifteen characters is five three-character actions, the most the history label shows.
    ''' </summary>
    Dim iTotalActionCharacters As Integer = 15

    ' --- CARD COUNTER VARS ---------------
    Dim dRunningCount As Double = 0
    ''' <summary>
    ''' Counts +1 for each non-ten card button and -2 for the ten button, separately from the
    ''' strategy values; UpdateStartingCount sets it back to zero.
    ''' </summary>
    Dim iInsuranceCount As Integer = 0
    ''' <summary>
    ''' Two characters: a type letter (U unbalanced, B balanced) and a level digit used as the
    ''' true-count divisor.
    ''' </summary>
    Dim strCCType As String = "U1"   ' Default to U1
    ' -------------------------------------

    Public Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reset first fills in the deck and unit boxes, because the count and bet code below reads
        ' them as numbers.
        Reset()
        LoadStrategiesToMenu()

        ' The saved name is loaded before the menu item is checked; LoadStrategy already falls
        ' back to Red Seven when the name is not found in the file.
        If Len(My.Settings.CurrentStrategy) > 0 Then
            LoadStrategy(My.Settings.CurrentStrategy)
            ' Menu items are named "Strategy" followed by the strategy name, as built in
            ' LoadStrategiesToMenu. A strategy from the file is not listed without a license key,
            ' so the start falls back to the default one.
            Dim savedItem As ToolStripMenuItem = StrategyToolStripMenuItem.DropDownItems("Strategy" & My.Settings.CurrentStrategy)
            If savedItem Is Nothing Then
                LoadDefaultStrategy()
            Else
                savedItem.Checked = True
            End If
        Else
            LoadDefaultStrategy()
        End If

    End Sub

    ''' <summary>
    ''' Loads the first built-in record and checks its menu item by its key "StrategyRed Seven", so
    ''' it relies on LoadStrategiesToMenu having built the menu first.
    ''' </summary>
    Public Sub LoadDefaultStrategy()
        LoadStrategy("Red Seven")
        CType(StrategyToolStripMenuItem.DropDownItems("StrategyRed Seven"), ToolStripMenuItem).Checked = True
    End Sub

    ''' <summary>
    ''' Shared click handler for every strategy menu item. The item's display text is the strategy
    ''' name, so it is passed straight to LoadStrategy.
    ''' </summary>
    Private Sub clickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadStrategy(CType(sender, ToolStripMenuItem).Text)

        For Each menuItem In StrategyToolStripMenuItem.DropDownItems
            If TypeOf menuItem Is ToolStripMenuItem Then
                ' Is compares the two Name references; the clicked item matches its own Name, so
                ' it becomes checked while the items are updated one by one.
                CType(menuItem, ToolStripMenuItem).Checked = CType(menuItem, ToolStripMenuItem).Name Is CType(sender, ToolStripMenuItem).Name
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each card button's Tag holds its card number as text. The tag selects the strategy value at
    ''' index tag + 1, past the name and type fields.
    ''' </summary>
    Private Sub ButtonClickHandler(sender As Object, e As System.EventArgs) Handles btnAce.Click, btnTwo.Click, btnThree.Click, btnFour.Click, btnFive.Click, btnSix.Click, btnSeven.Click, btnEight.Click, btnNine.Click, btnTen.Click
        Dim fTag As String = CType(sender, Button).Tag

        If fTag IsNot Nothing Then

            If IsArray(arrStrategy) Then
                ' The record must have split into exactly 12 fields, or the tag index could fall
                ' outside the array or land on the wrong value.
                If UBound(arrStrategy) = arrStrategyNum Then
                    ' VB turns the string tag into a number for the addition. For example, tag "7"
                    ' reads index 8, which is 0.5 in Red Seven.
                    Dim fOutput As String = arrStrategy(fTag + 1)
                    If IsNumeric(fOutput) Then
                        ' String plus Double is added numerically, so with a count of "-3" and a
                        ' value of 0.5 the label becomes "-2.5".
                        lblCount.Text += CDbl(fOutput)
                        If fTag = 10 Then
                            iInsuranceCount -= 2
                        Else
                            iInsuranceCount += 1
                        End If

                        ' The tag, not the value, goes into the history, and undo later looks the
                        ' value up again from that tag.
                        UpdateLast5Actions(fTag)
                        UpdateFields()
                    Else
                        MsgBox("Sorry, but there is something wrong with this strategy!")
                    End If
                Else
                    MsgBox("Sorry, but there is something wrong with this strategy!", vbCritical)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only counters with type letter B reach the formula. For example, type B2 with a running
    ''' count of 4, 2 decks and 52 cards counted gives (4/2)/((104-52)/52) = 2.00.
    ''' </summary>
    Private Sub UpdateTrueCount()
        ' Unbalanced counts have no true count.
        ' Formula: 
        ' - (Running Count / Counter Level) / ((Decks Used * 52 - (Card Count)) / 52

        If UCase(GetCardCounterType()) = "U" Then
            lblTrueCount.Text = "N/A"
        Else
            ' Both labels must already hold numbers; a label showing "N/A" or an empty string
            ' leaves the true count unchanged.
            If IsNumeric(lblCount.Text) And IsNumeric(lblTrueCount.Text) Then
                dRunningCount = lblCount.Text
                ' GetCardCounterLevel returns a string, which VB converts for the division. The
                ' divisor is the number of decks not yet counted.
                Dim fTrueCount As Double = ((dRunningCount) / GetCardCounterLevel()) / (((txtDecksUsed.Text * 52) - GetCardsCounted()) / 52)
                ' FormatNumber rounds to two decimals, and the result is stored back into the
                ' Double before display.
                fTrueCount = FormatNumber(fTrueCount, 2)
                lblTrueCount.Text = fTrueCount
            End If
        End If

        UpdateTrueCountText()
    End Sub

    ''' <summary>
    ''' Identifier is matched case-insensitively. Each path ends with arrStrategy and strCCType set,
    ''' and then the name is saved and the form is reset.
    ''' </summary>
    Public Sub LoadStrategy(ByVal Identifier As String)
        ' LOADS STRATEGY (e.g., Basic, Uston, etc...)
        ' Added some defaults for the out-of-the-box strategy
        If LCase(Identifier) = "red seven" Then
            ' Built-in records use the same layout as file lines, so the rest of the form treats
            ' both sources alike.
            arrStrategy = Split("Red Seven,U1,-1,1,1,1,1,1,0.5,0,0,-1", ",")
            strCCType = arrStrategy(1)
            UpdateStrategyColor(Identifier, strCCType)
        ElseIf LCase(Identifier) = "uston ss" Then
            arrStrategy = Split("Uston SS,U3,-2,2,2,2,3,2,1,0,-1,-2", ",")
            strCCType = arrStrategy(1)
            UpdateStrategyColor(Identifier, strCCType)
        Else
            Dim bFound As Boolean = False
            Using reader As New StreamReader(GlobalVariables.StrategiesFile)
                Dim line As String

                ' The loop does not stop at the first match, so if the file lists a name twice,
                ' the last matching line is the one used.
                While (reader.Peek <> -1)
                    line = reader.ReadLine()

                    ' Ignore empties and comments
                    If line.StartsWith("#") Or Trim(line) = "" Then
                        ' Do Nothing
                    Else
                        ' Process
                        ' Check if strategy is the same as request
                        If line.ToLower.StartsWith(Identifier.ToLower & ",") Then
                            ' The name must be followed by a comma, so "Hi" does not match a line
                            ' for "Hi-Lo".
                            bFound = True
                            arrStrategy = Split(line, ",")
                            strCCType = arrStrategy(1)
                            UpdateStrategyColor(Identifier, strCCType)
                        End If
                    End If
                End While
            End Using

            ' If no line matched, LoadDefaultStrategy calls back into this method with "Red
            ' Seven". That loads the built-in record and saves its name in place of the failed
            ' one.
            If bFound = False Then
                MsgBox("Sorry, but this strategy could not be loaded.")
                LoadDefaultStrategy()
            End If
        End If

        ' The name stored is the record's own field, in the file's casing, not the Identifier text
        ' passed in.
        If Len(arrStrategy(0)) > 0 Then
            My.Settings.CurrentStrategy = arrStrategy(0)
            My.Settings.Save()
        End If

        ' Changing the strategy restarts counting, because the starting count depends on the new
        ' counter type.
        Reset()
    End Sub

    ' --------------------------------------------------------
    Private Sub UpdateStrategyColor(ByVal fStrategy As String, ByVal fCCType As String)
        ' Shows the name as requested, followed by the type code in brackets, for example "Red
        ' Seven (U1)".
        lblStrategy.Text = fStrategy & " (" & fCCType & ")"
        lblStrategy.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Rebuilds the strategy menu from scratch: the two built-ins, a separator, and then either a
    ''' register item or an edit item followed by the strategies from the file.
    ''' </summary>
    Public Sub LoadStrategiesToMenu()

        Dim sStrategy As String = ""
        Dim iStrategies As Integer = 0
        Dim sStrategyName As String

        StrategyToolStripMenuItem.DropDownItems.Clear()

        ' The fourth argument is the item's Name. The prefix "Strategy" plus the strategy name is
        ' the key that Form1_Load and LoadDefaultStrategy look items up by.
        Dim MenuItem1 As New ToolStripMenuItem("Red Seven", Nothing, AddressOf Me.clickHandler, "StrategyRed Seven")
        StrategyToolStripMenuItem.DropDownItems.Add(MenuItem1)

        Dim MenuItem2 As New ToolStripMenuItem("Uston SS", Nothing, AddressOf Me.clickHandler, "StrategyUston SS")
        StrategyToolStripMenuItem.DropDownItems.Add(MenuItem2)
        StrategyToolStripMenuItem.DropDownItems.Add("-")

        ' An empty license key setting hides file strategies from the menu; this is why a saved
        ' file strategy may have no item at start-up.
        If Len(My.Settings.MyLicenseKey) = 0 Then
            Dim MenuItem3 As New ToolStripMenuItem("Register to add your own!", Nothing, AddressOf RegisterToolStripMenuItem_Click, "StrategyRegister")
            StrategyToolStripMenuItem.DropDownItems.Add(MenuItem3)
        Else
            Dim MenuItem3 As New ToolStripMenuItem("Edit Strategies...", Nothing, AddressOf EditStrategiesToolStripMenuItem_Click, "StrategyEdit")
            StrategyToolStripMenuItem.DropDownItems.Add(MenuItem3)
            StrategyToolStripMenuItem.DropDownItems.Add("-")

            Using reader As New StreamReader(GlobalVariables.StrategiesFile)

                While (reader.Peek <> -1)
                    sStrategy = Trim(reader.ReadLine())
                    ' Every line read is counted, blank and comment lines included. So the limit
                    ' of 50 applies to lines: 10 comment lines followed by 45 strategies lists
                    ' only 40 of them.
                    iStrategies = iStrategies + 1

                    ' Ignore empties and comments
                    If Len(sStrategy) = 0 Or InStr(sStrategy, "#") > 0 Then
                        ' Ignore
                    ElseIf iStrategies > 50 Then
                        ' Reached on the first line past the fiftieth; lines after it are not
                        ' read.
                        MsgBox("Sorry, but you can only load 50 strategies!")
                        Exit While
                    Else
                        ' Unlike LoadStrategy, this loop skips a line with a '#' anywhere in it,
                        ' not only at the start. Lines without a comma are also skipped, since
                        ' they give no name.
                        Dim iStrategyLen As Integer = InStr(sStrategy, ",")

                        If iStrategyLen > 0 Then
                            ' The name is the text before the first comma, the same prefix
                            ' LoadStrategy matches.
                            sStrategyName = Mid(sStrategy, 1, iStrategyLen - 1)

                            Dim MenuItem As New ToolStripMenuItem(sStrategyName, Nothing, AddressOf Me.clickHandler, "Strategy" & sStrategyName)
                            StrategyToolStripMenuItem.DropDownItems.Add(MenuItem)
                        End If
                    End If
                End While
            End Using
        End If

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Exit the program.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' A non-numeric entry is replaced with 1. That assignment raises TextChanged again, and the
    ''' new value passes the check.
    ''' </summary>
    Private Sub txtUnitSize_TextChanged(sender As Object, e As EventArgs) Handles txtUnitSize.TextChanged
        If Not IsNumeric(txtUnitSize.Text) = True Then txtUnitSize.Text = 1
    End Sub

    ''' <summary>
    ''' Changing the deck count resets the running count to its starting base, and it also switches
    ''' the basic strategy chart.
    ''' </summary>
    Private Sub txtDecksUsed_TextChanged(sender As Object, e As EventArgs) Handles txtDecksUsed.TextChanged
        If Not IsNumeric(txtDecksUsed.Text) = True Then txtDecksUsed.Text = 1

        UpdateBasicStrategy()
        UpdateStartingCount()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Reset()
    End Sub

    Private Sub Reset()
        ' Resets the form and variables to default starting vars
        lblBetAmount.Text = ""
        lblCardsCounted.Text = ""
        lblCount.Text = ""
        lblTrueCount.Text = ""
        lblInsurance.Text = ""
        lbl16v10.Text = ""
        lbl12v2.Text = ""
        lbl10vX.Text = ""
        lblLast5Actions.Text = ""
        strAllActions = ""

        ' A unit size is kept across resets, and the default of 10 is only filled in when the box
        ' is empty.
        If Len(txtUnitSize.Text) > 0 Then
        Else
            txtUnitSize.Text = "10"
        End If

        ' Filling in "8" raises txtDecksUsed_TextChanged, which already sets the starting count
        ' once before the call below.
        If Len(txtDecksUsed.Text) = 0 Then
            txtDecksUsed.Text = "8"
        Else
        End If
        UpdateStartingCount()

        ' The boxes are locked by UpdateFields after the first action, and only a reset unlocks
        ' them.
        txtDecksUsed.Enabled = True
        txtUnitSize.Enabled = True
    End Sub

    ''' <summary>
    ''' Manual +1 to the running count. It is also counted as one card and recorded as "+" so undo
    ''' can reverse it.
    ''' </summary>
    Private Sub btnPlus_Click(sender As Object, e As EventArgs) Handles btnPlus.Click
        If Not IsNumeric(lblCount.Text) Then lblCount.Text = 0
        lblCount.Text = lblCount.Text + 1

        UpdateFields()
        ' The history is updated after UpdateFields here, in the opposite order to the card
        ' buttons. So if this action reaches the last card and UpdateFields resets the form, "+"
        ' is written into the emptied history.
        UpdateLast5Actions("+")
    End Sub

    Private Sub btnMinus_Click(sender As Object, e As EventArgs) Handles btnMinus.Click
        If Not IsNumeric(lblCount.Text) Then lblCount.Text = 0
        lblCount.Text = lblCount.Text - 1

        UpdateFields()
        UpdateLast5Actions("-")
    End Sub

    ''' <summary>
    ''' Every count change passes through here. The play and bet checks use the running count, and
    ''' the cards-counted tally goes up by one each call.
    ''' </summary>
    Private Sub UpdateFields()
        ' Updates label boxes showing insurance, 16v10, 12v2, and 10vx
        CheckInsurance()
        Check16v10()
        Check12v2()
        Check10vX()
        UpdateTrueCount()
        UpdateBetAmount()
        UpdateCountText()

        ' Changing decks or unit size mid-shoe would change the starting count and the thresholds,
        ' so both boxes stay locked until Reset.
        txtDecksUsed.Enabled = False
        txtUnitSize.Enabled = False

        ' Runs last because it may call Reset on the final card, which clears the labels set
        ' above.
        UpdateCardsCounted()
    End Sub

    ''' <summary>
    ''' lblCount supports Select and SelectionColor, so the whole text is selected to recolour it.
    ''' </summary>
    Private Sub UpdateCountText()
        lblCount.Select(0, Len(lblCount.Text))
        ' Each comparison converts the text to a number: green above zero, red below, white at
        ' zero.
        If lblCount.Text > 0 Then lblCount.SelectionColor = Color.LightGreen Else If lblCount.Text < 0 Then lblCount.SelectionColor = Color.Red Else lblCount.SelectionColor = Color.White
        lblCount.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    Private Sub UpdateTrueCountText()
        lblTrueCount.Select(0, Len(lblTrueCount.Text))
        ' White is the default, so "N/A" and empty text stay white.
        lblTrueCount.SelectionColor = Color.White
        If IsNumeric(lblTrueCount.Text) Then
            If lblTrueCount.Text > 0 Then lblTrueCount.SelectionColor = Color.LightGreen Else If lblTrueCount.Text < 0 Then lblTrueCount.SelectionColor = Color.Red
        End If
        lblTrueCount.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    Private Sub CheckInsurance()
        ' With 2 decks the threshold is 9, so "YES" needs a tally of at least 9, for example nine
        ' non-ten cards and no tens.
        If iInsuranceCount >= (4 * txtDecksUsed.Text) + 1 Then
            lblInsurance.Text = "YES"
        Else
            lblInsurance.Text = "NO"
        End If
    End Sub

    Private Sub CheckInsurance_OLD()
        ' 2 Deck or Less: Insurance when Count >= 0
        ' 3 Decks or more: Insurance when Count >= 2.
        If (txtDecksUsed.Text <= 2 And lblCount.Text >= 0) Or (txtDecksUsed.Text > 2 And lblCount.Text >= 2) Then
            lblInsurance.Text = "YES"
        Else
            lblInsurance.Text = "NO"
        End If
    End Sub

    ''' <summary>
    ''' The decision uses the running count, not the true count: stand at zero or above.
    ''' </summary>
    Private Sub Check16v10()
        If lblCount.Text >= 0 Then
            lbl16v10.Text = "STAND"
        Else
            lbl16v10.Text = "HIT"
        End If
    End Sub
    ''' <summary>
    ''' Stand on 12 against 2 once the running count reaches 2.
    ''' </summary>
    Private Sub Check12v2()
        If lblCount.Text >= 2 Then
            lbl12v2.Text = "STAND"
        Else
            lbl12v2.Text = "HIT"
        End If
    End Sub
    ''' <summary>
    ''' Double down once the running count reaches 2.
    ''' </summary>
    Private Sub Check10vX()
        If lblCount.Text >= 2 Then
            lbl10vX.Text = "DOUBLE"
        Else
            lbl10vX.Text = "HIT"
        End If
    End Sub

    ''' <summary>
    ''' The label always shows one more than the value parsed from it, so each call advances the
    ''' tally by one.
    ''' </summary>
    Private Sub UpdateCardsCounted()
        ' Used for increasing the counters by 1
        Dim fCardsCounted As Integer = GetCardsCounted()

        ' In a one-deck game, the call made while the label reads "51 of 52" is the fifty-second
        ' card, which ends the shoe and resets the form.
        If fCardsCounted = txtDecksUsed.Text * 52 - 1 Then
            MsgBox("All Cards Counted!")
            Reset()
        Else
            lblCardsCounted.Text = (fCardsCounted + 1) & " of " & (txtDecksUsed.Text * 52)
        End If
    End Sub

    ''' <summary>
    ''' Falls back to "U" when strCCType is not exactly two characters, which makes the true count
    ''' read "N/A".
    ''' </summary>
    Private Function GetCardCounterType() As String
        Dim fCCType As String = "U"
        If Len(strCCType) = 2 Then
            fCCType = Mid(strCCType, 1, 1)
        End If
        Return fCCType
    End Function

    ''' <summary>
    ''' Falls back to "1" under the same length rule, so the divisor is never taken from a malformed
    ''' code.
    ''' </summary>
    Private Function GetCardCounterLevel() As String
        Dim fCCLevel As String = "1"
        If Len(strCCType) = 2 Then
            fCCLevel = Mid(strCCType, 2, 1)
        End If
        Return fCCLevel
    End Function

    ''' <summary>
    ''' Reads the number before " of " in the cards-counted label; an empty or malformed label
    ''' counts as 0.
    ''' </summary>
    Private Function GetCardsCounted() As Integer
        Dim iSearchStr As Integer = InStr(lblCardsCounted.Text, " of ")
        Dim sCardsCounted As String
        Dim iOut As Integer = 0
        If iSearchStr > 0 Then
            sCardsCounted = Mid(lblCardsCounted.Text, 1, iSearchStr - 1)
            If IsNumeric(sCardsCounted) Then iOut = sCardsCounted
        End If
        Return iOut
    End Function

    ''' <summary>
    ''' Pads each action to three characters so the history can be cut in fixed steps. For example,
    ''' "7" becomes "  7" and "10" becomes " 10".
    ''' </summary>
    Private Sub UpdateLast5Actions(ByVal fAction As String)
        ' SUPER BASIC!
        If Len(fAction) > 0 Then

            ' A value such as "0.5" becomes " .5", which keeps it at three characters.
            If InStr(fAction, "0.") > 0 Then
                fAction = Replace(fAction, "0.", " .")
            Else
                If Len(fAction) = 1 Then
                    fAction = "  " & fAction
                ElseIf Len(fAction) = 2 Then
                    fAction = " " & fAction
                End If
            End If

            ' Add temp char to check if gone over iTotalActionCharacters
            Dim sTempAction As String = strAllActions
            ' The full history always grows; only the label is trimmed.
            strAllActions = strAllActions & fAction

            If Len(sTempAction) = 0 Then
                lblLast5Actions.Text = fAction
            ElseIf Len(sTempAction) >= iTotalActionCharacters Then
                ' The last 12 characters are four earlier actions, so the label shows at most
                ' five.
                sTempAction = Microsoft.VisualBasic.Right(sTempAction, 12)
                lblLast5Actions.Text = sTempAction & fAction
            Else
                lblLast5Actions.Text = sTempAction & fAction
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both built-in strategies are type U. With 8 decks they start at -16, and a balanced strategy
    ''' starts at 0.
    ''' </summary>
    Private Sub UpdateStartingCount()
        ' Balanced True Count: https://www.uk-gambling.co.uk/blackjack/blackjack-strategy/card-counting/balanced-true-count/
        ' Balanced counts start at 0, unbalanced counts at (# of Decks * -2).
        If UCase(GetCardCounterType()) = "B" Then
            lblCount.Text = 0
        ElseIf IsNumeric(txtDecksUsed.Text) And Len(txtDecksUsed.Text) > 0 Then
            ' Text times a number is computed numerically, so "6" gives -12.
            lblCount.Text = txtDecksUsed.Text * -2
        End If
        ' The true count is set to 0 so that UpdateTrueCount's numeric check passes on the first
        ' card.
        lblTrueCount.Text = 0

        dRunningCount = 0
        iInsuranceCount = 0

        UpdateCountText()
        UpdateTrueCountText()
    End Sub

    ''' <summary>
    ''' The bet starts at one unit and is multiplied by a step chosen from the deck count and the
    ''' running count; negative counts keep one unit.
    ''' </summary>
    Private Sub UpdateBetAmount()
        lblBetAmount.Text = txtUnitSize.Text

        ' String compared with a number is compared numerically, so "1" matches here.
        If txtDecksUsed.Text = 1 Then
            If lblCount.Text >= 0 And lblCount.Text < 2 Then
                lblBetAmount.Text = txtUnitSize.Text * 2
            ElseIf lblCount.Text >= 2 Then
                lblBetAmount.Text = txtUnitSize.Text * 4
            End If
        ElseIf txtDecksUsed.Text = 2 Then
            If lblCount.Text >= 0 And lblCount.Text < 4 Then
                lblBetAmount.Text = txtUnitSize.Text * 2
            ElseIf lblCount.Text >= 4 And lblCount.Text < 6 Then
                lblBetAmount.Text = txtUnitSize.Text * 3
            ElseIf lblCount.Text >= 6 And lblCount.Text < 8 Then
                lblBetAmount.Text = txtUnitSize.Text * 4
            ElseIf lblCount.Text >= 8 Then
                lblBetAmount.Text = txtUnitSize.Text * 6
            End If
        ElseIf txtDecksUsed.Text > 2 Then
            ' For example, with 6 decks, a unit of 10 and a running count of 9, the third branch
            ' gives 40.
            If lblCount.Text >= 0 And lblCount.Text < 6 Then
                lblBetAmount.Text = txtUnitSize.Text * 2
            ElseIf lblCount.Text >= 6 And lblCount.Text < 8 Then
                lblBetAmount.Text = txtUnitSize.Text * 3
            ElseIf lblCount.Text >= 8 And lblCount.Text < 12 Then
                lblBetAmount.Text = txtUnitSize.Text * 4
            ElseIf lblCount.Text >= 12 And lblCount.Text < 16 Then
                lblBetAmount.Text = txtUnitSize.Text * 6
            ElseIf lblCount.Text >= 16 Then
                lblBetAmount.Text = txtUnitSize.Text * 8
            End If
        End If

        ' The bet label is recoloured through selection in the same way as the count label.
        lblBetAmount.Select(0, Len(lblBetAmount.Text))
        lblBetAmount.SelectionColor = Color.LightGreen
        lblBetAmount.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    Private Sub MenuReset_Click(sender As Object, e As EventArgs) Handles MenuReset.Click
        Reset()
    End Sub

    Private Sub MenuAbout_Click(sender As Object, e As EventArgs) Handles MenuAbout.Click
        AboutBox1.Show()
    End Sub

    Private Sub BasicStrategyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BasicStrategyToolStripMenuItem.Click
        boxBasicStrategy.StartPosition = FormStartPosition.Manual
        ' Places the chart window against the right edge of this form.
        boxBasicStrategy.Location = New Point(Me.Right, Me.Top)
        UpdateBasicStrategy()
        boxBasicStrategy.Show()
    End Sub

    ''' <summary>
    ''' The chart image follows the deck count: one deck, two decks, or any other number as
    ''' multi-deck.
    ''' </summary>
    Private Sub UpdateBasicStrategy()
        If txtDecksUsed.Text = 1 Then
            boxBasicStrategy.Text = "Basic Strategy - Single Deck"
            boxBasicStrategy.BackgroundImage = My.Resources.blackjack_basic_strategy_single_deck
        ElseIf txtDecksUsed.Text = 2 Then
            boxBasicStrategy.Text = "Basic Strategy - Double Deck"
            boxBasicStrategy.BackgroundImage = My.Resources.blackjack_basic_strategy_double_deck
        Else
            boxBasicStrategy.Text = "Basic Strategy - Multi Deck"
            boxBasicStrategy.BackgroundImage = My.Resources.blackjack_basic_strategy_multi_deck
        End If
    End Sub

    ''' <summary>
    ''' This and the other handlers that pass a web address to Process.Start open that address with
    ''' the system's default handler; they differ only in the address.
    ''' </summary>
    Private Sub Casinocom100UpTo400ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Casinocom100UpTo400ToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=423")
    End Sub

    Private Sub Bet365100UpTo200ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Bet365100UpTo200ToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=388")
    End Sub

    Private Sub Dimes100UpTo250ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Dimes100UpTo250ToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=501")
    End Sub

    Private Sub PartyCasino100UpTo750ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartyCasino100UpTo750ToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=326")
    End Sub

    Private Sub WilliamHill150UpTo150ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WilliamHill150UpTo150ToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=389")
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebsiteToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example")
    End Sub

    ''' <summary>
    ''' Reverses the last recorded action by reading its three-character entry from the full
    ''' history, not from the shortened label.
    ''' </summary>
    Private Sub UndoLastActionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoLastActionToolStripMenuItem.Click
        ' The label must hold at least one whole action.
        If Len(lblLast5Actions.Text) >= 3 Then
            Dim fActionToRemove As String = ""
            If Len(strAllActions) > 0 Then
                ' The trailing three characters are one padded action, for example "  7" or "  +".
                fActionToRemove = Microsoft.VisualBasic.Right(strAllActions, 3)
            End If

            strAllActions = Mid(strAllActions, 1, Len(strAllActions) - 3)
            ' After removal, the label again shows at most the last five actions.
            If Len(strAllActions) > iTotalActionCharacters Then
                lblLast5Actions.Text = Microsoft.VisualBasic.Right(strAllActions, iTotalActionCharacters)
            Else
                lblLast5Actions.Text = strAllActions
            End If
            ' A padded tag such as "  7" counts as numeric, so it is looked up again at index tag
            ' + 1 and subtracted from the count.
            If IsNumeric(fActionToRemove) And IsArray(arrStrategy) Then
                lblCount.Text = lblCount.Text - arrStrategy(fActionToRemove + 1)
                ' The insurance tally is taken back as ButtonClickHandler counted it.
                If fActionToRemove = 10 Then iInsuranceCount += 2 Else iInsuranceCount -= 1
            ElseIf Trim(fActionToRemove) = "+" Then
                lblCount.Text = lblCount.Text - 1
            ElseIf Trim(fActionToRemove) = "-" Then
                lblCount.Text = lblCount.Text + 1
            End If

            ' The number before the first space is the label's displayed count.
            Dim iFirstSpace As Integer = InStr(lblCardsCounted.Text, " ")

            If iFirstSpace > 0 Then
                Dim iCardsCounted As Integer = Mid(lblCardsCounted.Text, 1, iFirstSpace - 1)
                If iCardsCounted > 0 Then
                    ' It subtracts 2 because UpdateFields below adds 1 back. For example, "5 of
                    ' 416" becomes "3 of 416" and then shows "4 of 416".
                    lblCardsCounted.Text = (iCardsCounted - 2) & " of " & (txtDecksUsed.Text * 52)
                End If
                ' Recomputes all advice from the restored count. This also locks the deck and unit
                ' boxes even when the history is now empty.
                UpdateFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the strategies editor at a fixed height of 510.
    ''' </summary>
    Public Sub EditStrategiesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmStrategies.Show()
        frmStrategies.Height = 510
    End Sub

    Private Sub ReloadStrategiesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        LoadStrategiesToMenu()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/register")
    End Sub

    Private Sub EnterLicenseKeyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnterLicenseKeyToolStripMenuItem.Click
        frmRegister.Show()
    End Sub

    Private Sub FrequentlyAskedQuestionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrequentlyAskedQuestionsToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/faq/")
    End Sub

    Private Sub InstructionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstructionsToolStripMenuItem.Click
        frmInstructions.StartPosition = FormStartPosition.Manual
        frmInstructions.Location = New Point(Me.Right, Me.Top)
        frmInstructions.Show()
    End Sub

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        ' The undo button shares the menu item's logic.
        UndoLastActionToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CasinoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CasinoToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=448")
    End Sub

    Private Sub BetfredToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BetfredToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=386")
    End Sub

    Private Sub GalaCasinoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GalaCasinoToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=492")
    End Sub

    Private Sub InterCasinoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InterCasinoToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=468")
    End Sub

    Private Sub MansionCasinoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MansionCasinoToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=458")
    End Sub

    Private Sub UnibetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnibetToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=387")
    End Sub

    Private Sub TitanCasinoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitanCasinoToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=450")
    End Sub

    Private Sub BovadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BovadaToolStripMenuItem.Click
        Process.Start("http://www.strategy-site.example/go.php?site=392")
    End Sub

End Class
