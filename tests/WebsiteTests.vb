Imports CodeLab

Public Class WebsiteTests
    Inherits CodeLabTest

    <Fact>
    Public Sub StartShowsTheSplashAndMakesTheWebsitesFolder()
        ' With no command-line argument, start-up shows the splash with no tab open.
        Start()
        Assert.True(main.splashmain.Visible)
        Assert.True(Directory.Exists(MainForm.MainDirPath))
        Assert.Equal(0, main.mytab.TabCount)
    End Sub

    <Fact>
    Public Sub AWebsiteFileOnTheCommandLineOpensThatWebsiteAtItsIndexPage()
        Directory.CreateDirectory(Site)
        File.WriteAllText(Site & "/about.html", "<p>about</p>")
        File.WriteAllText(Site & "/index.html", "<p>home</p>")
        File.WriteAllText(Site & "/" & name & ".wbs", "")
        Start(Site & "/" & name & ".wbs")
        ' Backslashes are turned into forward slashes so the comparison holds whichever separator
        ' the editor path uses.
        Assert.Equal(Site, Editor.dirpath.Replace("\", "/"))
        ' Of the two pages, index.html is the one selected and loaded.
        Assert.Equal("index.html", Editor.TreeView1.SelectedNode.Text)
        Assert.Equal("<p>home</p>", Editor.htmltb.Text)
        Assert.Equal(name, main.mytab.SelectedTab.Text)
    End Sub

    <Fact>
    Public Sub APageOnTheCommandLineOpensItsFolderWithThatPageLoaded()
        Directory.CreateDirectory(Site)
        File.WriteAllText(Site & "/index.html", "<p>home</p>")
        File.WriteAllText(Site & "/about.html", "<p>about</p>")
        ' A page path instead of a .wbs file opens its folder with that page loaded, not
        ' index.html.
        Start(Site & "/about.html")
        Assert.Equal(Site & "/about.html", Editor.currentfile.Replace("\", "/"))
        Assert.Equal("<p>about</p>", Editor.htmltb.Text)
    End Sub

    <Fact>
    Public Sub NewBlankWebsiteIsWrittenAndOpensInATab()
        NewWebsite()
        ' The file name doubles as the assertion message, so a failure names the missing file.
        For Each f As String In {"index.html", "main.css", "script.js", name & ".wbs", "favicon.ico"}
            Assert.True(File.Exists(Site & "/" & f), f)
        Next
        Assert.Equal(MainForm.DefaultHTML, File.ReadAllText(Site & "/index.html"))
        Assert.Equal(MainForm.DefaultCSS, File.ReadAllText(Site & "/main.css"))
        Assert.Equal(name, main.mytab.SelectedTab.Text)
        Assert.False(main.splashmain.Visible)
    End Sub

    <Fact>
    Public Sub ADuplicateNameIsRefusedAndAskedAgain()
        Directory.CreateDirectory(Site)
        ' The first name clashes with the existing folder and draws one refusal. The second
        ' answer, the name plus "b", is then used.
        dialogs.Type(name).Type(name & "b")
        main.BlankToolStripMenuItem.PerformClick()
        Assert.Equal({"You already have a Website by this name. Please choose a different name or go to the Website Manager to delete it!"}, dialogs.Messages)
        Assert.True(File.Exists(Site & "b/index.html"))
        ' Nothing may be written into the folder that already existed.
        Assert.False(File.Exists(Site & "/index.html"))
    End Sub

    <Fact>
    Public Sub CancellingTheNameWritesNothing()
        ' An empty name counts as cancelling, so no tab opens.
        dialogs.Type("")
        main.BlankProjectToolStripMenuItem.PerformClick()
        Assert.Equal(0, main.mytab.TabCount)
    End Sub

    <Theory>
    <InlineData("Website", "index.html")>
    <InlineData("MelvaTra Extension", "popup.html")>
    Public Sub TheSplashCreatePictureAsksWhatToCreate(choice As String, made As String)
        dialogs.Click(choice).Type(name)
        ' Choosing an extension brings a further question, answered with Popup, which is why
        ' popup.html is written.
        If made = "popup.html" Then dialogs.Click("Popup")
        Dialogs.ClickOn(main.createpb)
        Assert.True(File.Exists(Site & "/" & made))
    End Sub

    <Theory>
    <InlineData("Popup", "popup", "popup.html options.html main.css")>
    <InlineData("JavaScript Inject", "js", "script.js")>
    <InlineData("Background Script", "bg", "bg-script.js")>
    Public Sub NewExtensionWritesTheFilesOfItsType(button As String, type As String, files As String)
        dialogs.Type(name).Click(button)
        main.MelvaTraExtensionToolStripMenuItem.PerformClick()
        ' Besides its own files, every extension type gets info.txt, image.png and .wbs and .abext
        ' files named after the site.
        For Each f As String In files.Split(" "c).Concat({"info.txt", "image.png", name & ".wbs", name & ".abext"})
            Assert.True(File.Exists(Site & "/" & f), f)
        Next
        ' The fourth line of info.txt, at index 3, holds the type key, and the editor must report
        ' the same value.
        Assert.Equal(type, File.ReadAllLines(Site & "/info.txt")(3))
        Assert.Equal(type, Editor.extensiontype)
    End Sub
End Class
