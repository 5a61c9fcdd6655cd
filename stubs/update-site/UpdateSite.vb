' A stand-in for CodeLab's update site (updates.example), the maker's server, which is not to be
' had here. Started as "UpdateSite PORT", it answers on 127.0.0.1 with projects.html, whose
' element codelab-version holds the version in version.txt beside it, and with the update.exe
' beside it. CodeLab reaches it by taking it as its web proxy (http_proxy).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateSite
    Sub Main(args As String())
        If args.Length = 0 Then
            Console.WriteLine("Usage: UpdateSite PORT")
            Return
        End If
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                ' A request through a proxy names the whole address, one to the site only its path.
                Dim target As String = reader.ReadLine().Split(" "c)(1)
                While reader.ReadLine() <> ""
                End While
                Dim body As Byte() = Nothing
                Select Case New Uri(New Uri("http://updates.example/"), target).AbsolutePath
                    Case "/projects.html"
                        body = Encoding.UTF8.GetBytes("<html><body><p>CodeLab <span id=""codelab-version"">" & File.ReadAllText(Path.Combine(folder, "version.txt")).Trim() & "</span></p></body></html>")
                    Case "/update.exe"
                        If File.Exists(Path.Combine(folder, "update.exe")) Then body = File.ReadAllBytes(Path.Combine(folder, "update.exe"))
                End Select
                Dim head As String = If(body Is Nothing, "HTTP/1.0 404 Not Found", "HTTP/1.0 200 OK") & vbCrLf &
                    "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                stream.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
                If body IsNot Nothing Then stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
