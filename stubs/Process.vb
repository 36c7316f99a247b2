' Stand-in for System.Diagnostics.Process.Start(url), built into the program only off Windows.
' Mono cannot open a web address with Process.Start, so Form1's web links hand it to xdg-open,
' which opens the desktop's browser or the program that BROWSER names.
Public Class Process

    Public Shared Function Start(url As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", url)
    End Function

End Class
