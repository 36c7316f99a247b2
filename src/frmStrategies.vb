Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class frmStrategies

    Private Sub frmStrategies_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        loadstrategiesfile()

    End Sub


    Private Sub loadstrategiesfile()

        ' Throws FileNotFoundException if the file is absent; ReadToEnd consumes everything, so
        ' the loop body runs at most once.
        Using file As New System.IO.StreamReader(GlobalVariables.StrategiesFile)
            While file.Peek <> -1 ' -1 means reached end of file
                txtStrategiesFile.Text = file.ReadToEnd()
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Validates every line in the box; the file is rewritten only when no line set an error.
    ''' </summary>
    Private Sub btnStrategiesSave_Click(sender As Object, e As EventArgs) Handles btnStrategiesSave.Click

        ' strError is never cleared, so one bad line anywhere blocks the save and the message
        ' shown is the last one set.
        Dim strError As String = ""
        Dim curRow As Integer = 0
        Dim arrLines As Array

        ' Split always returns at least one element, so an empty box gives one empty line.
        arrLines = Split(txtStrategiesFile.Text, Chr(10))

        Dim strType As String = ""
        Dim intLevel As Integer = 0

        If IsArray(arrLines) Then

            For curRow = 0 To UBound(arrLines)

                Dim arrValues As Array

                ' A line is checked field by field only when its highest index equals
                ' Form1.arrStrategyNum, e.g. 3 means four fields.
                arrValues = Split(arrLines(curRow), ",")   ' values are separated with a comma (,)

                If IsArray(arrValues) Then

                    ' if the line has the correct number of columns
                    If UBound(arrValues) = Form1.arrStrategyNum Then

                        For curArr = 0 To UBound(arrValues)

                            If curArr = 0 Then     ' column 1 is the strategy name
                                If Len(Trim(arrValues(0))) = 0 Then
                                    strError = "LINE " & curRow + 1 & ": Strategy name cannot be blank."

                                End If


                            ElseIf curArr = 1 And Len(arrValues(curArr)) = 2 Then  ' second column contains card counting type and level

                                ' Only a two-character field 2 gets the type and level check; any
                                ' other length is a formatting error below.
                                strType = Strings.Left(arrValues(curArr), 1)
                                ' Val reads a non-digit second character as 0, which the level
                                ' check below refuses.
                                intLevel = Val(Strings.Right(arrValues(curArr), 1))

                                ' first check the type (Base or Unbalanced)
                                If UCase(strType) = "B" Or UCase(strType) = "U" Then
                                    '  do nothing
                                Else
                                    strError = "LINE " & curRow + 1 & ": For field 2, the card counting type must be B or U (i.e. U3)"

                                    Exit For

                                End If

                                ' now check the level (1 thru 5)
                                If intLevel >= 1 And intLevel <= 5 Then
                                    ' fine
                                Else
                                    strError = "LINE " & curRow + 1 & ": For field 2, the card counting level must be between 1 and 5 (i.e. U3)"

                                    Exit For

                                End If


                                ' rather than checking for each type and also that it's between 1 and 5, just combine them, so if one digit in Left then it will exclude very low and high numbers
                            ElseIf curArr > 1 And IsNumeric(arrValues(curArr)) Then
                                ' Fields compare as numbers: values strictly between -10 and 10
                                ' pass, e.g. -9 or 9.5, while 10 fails.
                                If arrValues(curArr) < 10 And arrValues(curArr) > -10 Then
                                    ' fine
                                Else
                                    strError = "Sorry, but please check the formatting of your strategy in line: " & curRow + 1
                                    Exit For

                                End If
                            Else
                                strError = "Sorry, but please check the formatting of your strategy in line: " & curRow + 1
                                Exit For

                            End If

                        Next


                    ElseIf Trim(arrLines(curRow)) = "" Then

                        ' actually, If there's a blank line here then just ignore it

                    Else
                        strError = "Sorry, but please check the formatting of your strategy in line: " & curRow + 1
                        Exit For

                    End If

                End If

            Next
        End If

        If Len(strError) > 0 Then

            MsgBox(strError)

        Else
            writetostrategiesfile()

            MsgBox("Strategies Saved!")

            ' Reload the strategies
            Form1.LoadStrategiesToMenu()

            Reset()

            Form1.LoadStrategy(Form1.arrStrategy(0))

        End If

    End Sub
 
    ''' <summary>
    ''' Overwrites the whole file with the box's non-blank lines; no validation happens here.
    ''' </summary>
    Private Sub writetostrategiesfile()

        Dim arrLines As Array
        Dim curRow As Integer

        Using file As New System.IO.StreamWriter(GlobalVariables.StrategiesFile)

            arrLines = Split(txtStrategiesFile.Text, Chr(10))

            'write out the file
            If IsArray(arrLines) Then

                For curRow = 0 To UBound(arrLines)


                    ' skip the blank line (in case there are any)

                    If Trim(arrLines(curRow)) = "" Then

                    Else
                        file.WriteLine(arrLines(curRow))
                    End If

                Next
            End If
        End Using


    End Sub


End Class
