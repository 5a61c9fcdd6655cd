Imports System.Net
Imports CodeLab

Public Class UpdateTests
    Inherits CodeLabTest

    ''' <summary>
    ''' ServeVersion keeps the started process here so that Dispose can kill it.
    ''' </summary>
    Private site As Process

    ''' <summary>Serves this version and an update.exe from the update site stand-in, as the proxy.</summary>
    Private Sub ServeVersion(version As String)
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), name)).FullName
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSite.exe")
        File.Copy(stub, Path.Combine(folder, "UpdateSite.exe"))
        ' The same executable is both run as the site and served as update.exe, so the download
        ' test can compare bytes against it.
        File.Copy(stub, Path.Combine(folder, "update.exe"))
        File.WriteAllText(Path.Combine(folder, "version.txt"), version)
        ' Binding to port 0 lets the system pick a free port. Stopping the listener frees that
        ' port for the site process, which gets the number as its argument.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = DirectCast(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        site = Process.Start(Path.Combine(folder, "UpdateSite.exe"), port.ToString())
        ' The one-second pause gives the process time to start listening before any request goes
        ' through the proxy.
        Threading.Thread.Sleep(1000)
        ' Every default web request now goes to the local process as its proxy.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
    End Sub

    <Fact>
    Public Sub ANewerVersionBringsTheUpdateNoticeAndUpdateNowDownloadsIt()
        ServeVersion("1.0.1")
        ' Version 1.0.1 is newer than the program's 1.0.0, so the update notice appears.
        Assert.Equal("CodeLab just got better! Click to the right to update!", Notice)
        ' An "old" file is put in place first, so a passing byte check proves the download
        ' overwrote it.
        File.WriteAllText(Application.StartupPath & "/update.exe", "old")
        main.MyNotifications(0).Mainbtn.PerformClick()
        ' After the click, update.exe must hold exactly the bytes served, with no download window
        ' left open and no message shown.
        Assert.Equal(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSite.exe")), File.ReadAllBytes(Application.StartupPath & "/update.exe"))
        Assert.Empty(Application.OpenForms.OfType(Of DLoadUpdate))
        Assert.Empty(dialogs.Messages)
    End Sub

    <Theory>
    <InlineData("1.0.0")>
    <InlineData("0.9.9")>
    <InlineData(Nothing)>
    Public Sub TheSameAnOlderOrNoVersionBringsNoNotice(version As String)
        ' With Nothing, no site runs at all, so the version check must fail quietly and show no
        ' notice.
        If version IsNot Nothing Then ServeVersion(version)
        Assert.Equal("1.0.0", AppVersion)
        Assert.Equal("", Notice)
    End Sub

    Public Overrides Sub Dispose()
        ' The site process is killed before the base cleanup so that it does not outlive the test.
        If site IsNot Nothing Then site.Kill()
        MyBase.Dispose()
    End Sub
End Class
