Imports CodeLab

Public Class ManagerTests
    Inherits CodeLabTest

    Private Function Manager() As Website_Manager
        main.WebsiteManagerToolStripMenuItem.PerformClick()
        ' Single fails the test if the menu click opened no manager or more than one.
        Return Application.OpenForms.OfType(Of Website_Manager).Single()
    End Function

    Private Function PanelOf(manager As Website_Manager) As WebsitePanel
        ' The panel is found by this test's own name, not by the manager passed in.
        Return manager.FlowLayoutPanel1.Controls.OfType(Of WebsitePanel).Single(Function(p) p.myname = name)
    End Function

    Private Sub MakeSite()
        Directory.CreateDirectory(Site)
        File.WriteAllText(Site & "/about.html", "<p>about</p>")
        File.WriteAllText(Site & "/index.html", "<p>home</p>")
        ' The site's folder, two pages and an empty .wbs file named after the site are enough for
        ' the manager to list it.
        File.WriteAllText(Site & "/" & name & ".wbs", "")
    End Sub

    <Fact>
    Public Sub TheManagerListsTheWebsitesAndOpensOne()
        MakeSite()
        Dim m As Website_Manager = Manager()
        ' The panel must span at least half of the flow panel's width and at most all of it.
        Assert.InRange(PanelOf(m).Width, m.FlowLayoutPanel1.Width \ 2, m.FlowLayoutPanel1.Width)
        PanelOf(m).ExButton2.PerformClick()
        ' Opening the site loads index.html, not about.html, into the editor.
        Assert.Equal("<p>home</p>", Editor.htmltb.Text)
    End Sub

    <Theory>
    <InlineData("Yes", False)>
    <InlineData("No", True)>
    Public Sub DeletingAWebsiteAsksFirst(answer As String, kept As Boolean)
        MakeSite()
        Dim m As Website_Manager = Manager()
        ' The answer is queued before the delete click. "Yes" removes both the folder and the
        ' panel, and "No" keeps both.
        dialogs.Click(answer)
        PanelOf(m).ExButton1.PerformClick()
        Assert.Equal(kept, Directory.Exists(Site))
        Assert.Equal(kept, m.FlowLayoutPanel1.Controls.OfType(Of WebsitePanel).Any(Function(p) p.myname = name))
        Assert.StartsWith("Do you really want to delete the website", dialogs.Messages.Single())
    End Sub

    <Fact>
    Public Sub WithNoWebsitesTheManagerShowsItsHint()
        Dim websites As String = MainForm.MainDirPath
        ' Pointing the websites folder at a fresh, empty temp folder leaves nothing to list. The
        ' Finally puts the path back so that later tests see the usual folder.
        MainForm.MainDirPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), name)).FullName
        Try
            Assert.True(Manager().Label1.Visible)
        Finally
            MainForm.MainDirPath = websites
        End Try
    End Sub

    <Fact>
    Public Sub AWebsiteFileChosenInTheDialogOpens()
        MakeSite()
        ' The file dialog is answered ahead of time with the site's .wbs file, so the browse
        ' button opens that website.
        dialogs.ChooseFile(Site & "/" & name & ".wbs")
        Manager().ExButton2.PerformClick()
        Assert.EndsWith(name, Editor.dirpath)
    End Sub

    <Fact>
    Public Sub TheSplashOpenPictureShowsTheManager()
        Dialogs.ClickOn(main.openpb)
        Assert.Single(Application.OpenForms.OfType(Of Website_Manager))
    End Sub
End Class
