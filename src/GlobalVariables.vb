''' <summary>
''' Shares the strategies file path, in the startup folder, for reading and saving.
''' </summary>
Public Class GlobalVariables

    Public Shared StrategiesFile As String = Application.StartupPath & "\strategies.txt"

End Class
