' Stand-in for the maker's license server at www.strategy-site.example; it refuses every key.
' It listens on 127.0.0.1 (port 8931, or the first argument) and the program reaches it through
' the http_proxy environment variable, so every request, whatever its URL, gets the answer INVALID.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Module LicenseServer

    Public Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8931))
        listener.Start()
        Console.WriteLine("License server stand-in listening on " & listener.LocalEndpoint.ToString())
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim requestLine As String = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(reader.ReadLine())
                Loop
                Console.WriteLine(requestLine & " -> INVALID")
                Dim writer As New StreamWriter(stream)
                writer.Write("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: 7" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "INVALID")
                writer.Flush()
            End Using
        Loop
    End Sub

End Module
