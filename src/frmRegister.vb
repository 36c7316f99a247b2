''' <summary>
''' Keeps a license key only when the maker's license server accepts it.
''' </summary>
Public Class frmRegister

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Dim strKey As String = Trim(txtLicenseKey.Text)
        Dim strAnswer As String = ""
        Try
            Using client As New System.Net.WebClient()
                strAnswer = client.DownloadString("http://www.strategy-site.example/license/?key=" & Uri.EscapeDataString(strKey))
            End Using
        Catch ex As System.Net.WebException
            ' No answer from the server is no acceptance.
        End Try

        If Trim(strAnswer) = "VALID" Then
            My.Settings.MyLicenseKey = strKey
            My.Settings.Save()
            Form1.LoadStrategiesToMenu()
            MsgBox("Thank you for registering!")
            Me.Close()
        Else
            MsgBox("Sorry, but this license key was not accepted.")
        End If
    End Sub

End Class
