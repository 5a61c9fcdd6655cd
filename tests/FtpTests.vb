Imports CodeLab

''' <summary>
''' Tests of the FTP site manager: saving, editing and deleting sites, panel layout, and a file
''' transfer run against a local pyftpdlib server.
''' </summary>
Public Class FtpTests
    Inherits CodeLabTest

    ''' <summary>
    ''' The manager is not shown modally, so it is found in OpenForms rather than answered through
    ''' Dialogs.
    ''' </summary>
    Private Function Manager() As FTPSiteManager
        main.FTPManagerToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of FTPSiteManager).Single()
    End Function

    Private Function PanelOf(manager As FTPSiteManager) As FTPPanel
        ' Single fails the test when the site has no panel or has more than one.
        Return manager.FlowLayoutPanel1.Controls.OfType(Of FTPPanel).Single(Function(p) p.myname = name)
    End Function

    Private ReadOnly Property Info As String
        Get
            ' Each site's settings are kept in its own folder under FTPDirPath, named after the
            ' site.
            Return MainForm.FTPDirPath.Replace("\", "/") & "/" & name & "/info.txt"
        End Get
    End Property

    ''' <summary>Fills the FTP site dialog and clicks OK; a refused one is closed then.</summary>
    Private Sub FillSite(host As String, Optional port As String = Nothing, Optional site As String = Nothing)
        ' Only queues the answer; the caller then clicks a button that opens FTPCreateDialog. The
        ' port box is filled only with CheckBox1 ticked, and without a port the saved file has no
        ' port line.
        dialogs.Answer(Sub(f)
                           Dim d As FTPCreateDialog = DirectCast(f, FTPCreateDialog)
                           d.nametxt.Text = If(site, name)
                           d.host.Text = host
                           d.uname.Text = "tester"
                           d.pass.Text = "secret"
                           If port IsNot Nothing Then d.CheckBox1.Checked = True : d.port.Text = port
                           d.ExButton2.PerformClick()
                           ' A refused save leaves the dialog open, so it is closed here and not
                           ' left for Dialogs' 5-second close.
                           If f.Visible Then f.Close()
                       End Sub)
    End Sub

    <Fact>
    Public Sub ANewFtpSiteIsSavedAndListed()
        Dim m As FTPSiteManager = Manager()
        FillSite("127.0.0.1", "2121")
        m.ExButton2.PerformClick()
        ' The lines are the name, host, user, password and port.
        Assert.Equal({name, "127.0.0.1", "tester", "secret", "2121"}, File.ReadAllLines(Info))
        Assert.Equal("The FTP Site """ & name & """ was created successfully!", Notice)
        Assert.NotNull(PanelOf(m))
    End Sub

    <Fact>
    Public Sub BlankFieldsAreRefused()
        ' A host of a single space counts as blank, so no info.txt is written.
        FillSite(" ")
        Manager().ExButton2.PerformClick()
        Assert.Equal({"You cannot leave anything blank!"}, dialogs.Messages)
        Assert.False(File.Exists(Info))
    End Sub

    <Fact>
    Public Sub ASiteThatCannotBeSavedShowsTheError()
        ' A name too long for a folder here, or one with a "?" on Windows.
        FillSite("127.0.0.1", site:=New String("x"c, 300))
        ' The error from saving must show in exactly one message box.
        Manager().ExButton2.PerformClick()
        Assert.StartsWith("FTP Site creation failed due to this error: ", dialogs.Messages.Single())
    End Sub

    <Theory>
    <InlineData("Yes", "ftp.changed.example")>
    <InlineData("No", "127.0.0.1")>
    Public Sub EditingAsksBeforeOverwriting(answer As String, host As String)
        Dim m As FTPSiteManager = Manager()
        FillSite("127.0.0.1")
        m.ExButton2.PerformClick()
        ' The edit dialog is checked to open with the saved user name before the host is changed.
        dialogs.Answer(Sub(f)
                           Dim d As FTPCreateDialog = DirectCast(f, FTPCreateDialog)
                           Assert.Equal("tester", d.uname.Text)
                           ' The click is queued inside the answer, so it waits for the overwrite
                           ' question that OK raises. "Yes" saves the changed host and "No" keeps
                           ' 127.0.0.1.
                           dialogs.Click(answer)
                           d.host.Text = "ftp.changed.example"
                           d.ExButton2.PerformClick()
                           If f.Visible Then f.Close()
                       End Sub)
        PanelOf(m).ExButton3.PerformClick()
        ' Each closed dialog is disposed, so a collection cannot end the program.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' Both the create dialog and the edit dialog must be disposed by now.
        Assert.Equal(2, dialogs.Answered.OfType(Of FTPCreateDialog).Count(Function(d) d.IsDisposed))
        Assert.Equal(host, File.ReadAllLines(Info)(1))
        ' The overwrite question must be asked exactly once.
        Assert.Equal("Information for this FTP site already exists and will be overwritten! Proceed?", dialogs.Messages.Single())
    End Sub

    <Fact>
    Public Sub DeletingASiteAsksFirst()
        Dim m As FTPSiteManager = Manager()
        FillSite("127.0.0.1")
        m.ExButton2.PerformClick()
        ' "Yes" is queued before the delete click, so the confirmation is answered and both the
        ' file and the panel go.
        dialogs.Click("Yes")
        PanelOf(m).ExButton1.PerformClick()
        Assert.False(File.Exists(Info))
        Assert.Empty(m.FlowLayoutPanel1.Controls.OfType(Of FTPPanel).Where(Function(p) p.myname = name))
    End Sub

    <Fact>
    Public Sub PastSixFtpSitesThePanelsMakeRoomForTheScrollBar()
        ' The two shared folder paths are pointed at empty temporary folders, so that exactly
        ' seven sites exist. They are restored in Finally so that later tests see the real
        ' folders.
        Dim sites As String = MainForm.FTPDirPath, websites As String = MainForm.MainDirPath
        MainForm.FTPDirPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), name, "ftp")).FullName
        MainForm.MainDirPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), name, "websites")).FullName
        Try
            For i As Integer = 1 To 7
                Directory.CreateDirectory(Path.Combine(MainForm.FTPDirPath, "site" & i))
            Next
            Dim m As FTPSiteManager = Manager()
            m.GetFTPWebsites()
            ' Seven sites are more than six, so every panel must be 17 pixels narrower than the
            ' flow panel, leaving room for the scroll bar.
            Assert.All(m.FlowLayoutPanel1.Controls.OfType(Of FTPPanel), Sub(p) Assert.Equal(m.FlowLayoutPanel1.Width - 17, p.Width))
        Finally
            MainForm.FTPDirPath = sites
            MainForm.MainDirPath = websites
        End Try
    End Sub

    <Fact>
    Public Sub FileTransferListsBrowsesUploadsDownloadsAndDeletes()
        ' Using ends the server even when an assertion fails.
        Using server As New FtpServer
            ' The remote side is public_html holding sub, index.html and gone.html. The local site
            ' folder holds upload.txt for the upload.
            Directory.CreateDirectory(server.Root & "/public_html/sub")
            File.WriteAllText(server.Root & "/public_html/index.html", "<p>remote</p>")
            File.WriteAllText(server.Root & "/public_html/gone.html", "")
            Directory.CreateDirectory(Site)
            File.WriteAllText(Site & "/upload.txt", "local")
            Dim download As String = Path.Combine(Path.GetTempPath(), name & ".html")
            Dim m As FTPSiteManager = Manager()
            FillSite("127.0.0.1", server.Port.ToString())
            m.ExButton2.PerformClick()
            ' Results are kept in locals and checked after the window closes. An assertion that
            ' failed inside the answer would only show at Dispose, as a "failed: " message.
            Dim listed, browsed, console As String(), uploaded As String = Nothing, uploadedTwice As String = Nothing, upShown, laidOut As Boolean
            dialogs.Answer(Sub(f)
                               Dim ft As FileTransfer = DirectCast(f, FileTransfer)
                               listed = Names(ft)
                               ' The remote panel must reach the right edge of the client area.
                               laidOut = ft.ftppanel.Right = ft.ClientSize.Width
                               ft.ftpfiles.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "sub").Selected = True
                               ' Double-clicking "sub" enters it; ftpup then goes back up to
                               ' public_html.
                               Dialogs.Raise(ft.ftpfiles, "OnDoubleClick", EventArgs.Empty)
                               browsed = {ft.ftploc.Text}
                               Dialogs.ClickOn(ft.ftpup)
                               upShown = ft.fileup.Visible
                               ft.localfileview.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = name).Selected = True
                               ' Double-clicking the site's folder opens it in the local view, so
                               ' that upload.txt can be selected there.
                               Dialogs.Raise(ft.localfileview, "OnDoubleClick", EventArgs.Empty)
                               ft.localfileview.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "upload.txt").Selected = True
                               ft.ExButton2.PerformClick()
                               uploaded = File.ReadAllText(server.Root & "/public_html/upload.txt")
                               ' A second upload of the same name must raise a message box.
                               ' Dialogs answers it with OK, and it is the newest entry in
                               ' Messages.
                               ft.ExButton2.PerformClick()
                               uploadedTwice = dialogs.Messages.LastOrDefault()
                               ' The save dialog for the download is queued before the button that
                               ' opens it.
                               dialogs.ChooseFile(download)
                               ft.ftpfiles.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "index.html").Selected = True
                               ft.ExButton5.PerformClick()
                               ' gone.html is removed on the server after the listing, so its
                               ' download fails and the console logs "File download failed: ".
                               File.Delete(server.Root & "/public_html/gone.html")
                               dialogs.ChooseFile(Path.Combine(Path.GetTempPath(), name & "-gone.html"))
                               ft.ftpfiles.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "gone.html").Selected = True
                               ft.ExButton5.PerformClick()
                               dialogs.Type("newdir")
                               ft.ExButton4.PerformClick()
                               ' Each deletion gets its own "Yes", and the selection is cleared so
                               ' that only the one item is deleted.
                               For Each remote As String In {"upload.txt", "newdir"}
                                   dialogs.Click("Yes")
                                   ft.ftpfiles.SelectedItems.Clear()
                                   ft.ftpfiles.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = remote).Selected = True
                                   ft.ExButton6.PerformClick()
                               Next
                               console = ft.consolelb.Items.Cast(Of String).ToArray()
                               f.Close()
                           End Sub, Function(f) TypeOf f Is FileTransfer AndAlso DirectCast(f, FileTransfer).ftploc.Text.EndsWith("public_html"))
            ' The panel's ExButton2 opens the FileTransfer window modally; the queued answer then
            ' runs it and closes it.
            PanelOf(m).ExButton2.PerformClick()

            Assert.True(laidOut)
            Assert.True(dialogs.Answered.OfType(Of FileTransfer).Single().IsDisposed)
            Assert.Equal({"gone.html", "index.html", "sub"}, listed)
            Assert.EndsWith("public_html/sub", browsed(0))
            Assert.True(upShown)
            Assert.Equal("local", uploaded)
            Assert.Equal("There is already a file named upload.txt", uploadedTwice)
            Assert.Equal("<p>remote</p>", File.ReadAllText(download))
            Assert.False(File.Exists(server.Root & "/public_html/upload.txt"))
            Assert.False(Directory.Exists(server.Root & "/public_html/newdir"))
            Assert.Contains("Welcome to the FTP file center!", console)
            Assert.Contains(console, Function(line) line.StartsWith("File download failed: "))
            ' The success line names the full remote folder, port included.
            Assert.Contains("upload.txt uploaded successfully to ftp://127.0.0.1:" & server.Port & "/public_html!", console)
            Assert.Contains("The folder newdir was created successfully!", console)
            Assert.Contains("upload.txt successfully deleted!", console)
            Assert.Contains("newdir successfully deleted!", console)
        End Using
    End Sub

    Private Shared Function Names(ft As FileTransfer) As String()
        ' The names are sorted so that the assertion doesn't depend on the list view's order.
        Return ft.ftpfiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function
End Class
