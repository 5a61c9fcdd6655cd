Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A real FTP server on 127.0.0.1 for one test: Debian's pyftpdlib, serving a new folder with
''' one user who may write.
''' </summary>
Public NotInheritable Class FtpServer
    Implements IDisposable

    ''' <summary>
    ''' Each server serves its own new temporary folder, so tests never share remote files.
    ''' </summary>
    Public ReadOnly Root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ftp" & Guid.NewGuid().ToString("N"))).FullName
    Public ReadOnly Port As Integer
    Private ReadOnly server As Process

    Public Sub New()
        ' Port 0 makes the system pick a free loopback port. The listener is stopped at once so
        ' that pyftpdlib can bind that port.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Port = DirectCast(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' Standard error is redirected and read in the background so the server's log cannot fill
        ' the pipe and stall the server.
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"-m pyftpdlib -i 127.0.0.1 -p {Port} -w -d ""{Root}"" -u tester -P secret") With {.UseShellExecute = False, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' The loop waits until a TCP connection succeeds. After 10 s the exception filter no
        ' longer matches, and the SocketException leaves the constructor.
        Do
            Try
                Using client As New TcpClient("127.0.0.1", Port)
                    Exit Do
                End Using
            Catch ex As SocketException When watch.ElapsedMilliseconds < 10000
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process is waited for after the kill so that it has ended before the next test
        ' starts.
        server.Kill()
        server.WaitForExit()
    End Sub
End Class
