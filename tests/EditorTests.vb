Imports CodeLab

''' <summary>
''' Tests of the website editor's file tree, loading and saving, tabs, and adding files and folders.
''' Each test drives the controls directly and queues answers for the modal windows they open.
''' </summary>
Public Class EditorTests
    Inherits CodeLabTest

    ''' <summary>
    ''' Gives only the root node's children, as file names in sorted order, so the assertions don't
    ''' depend on tree order. Nested entries are reached through NodeOf.
    ''' </summary>
    Private Function Listed() As String()
        Return Editor.TreeView1.Nodes(0).Nodes.Cast(Of CustomNode).Select(Function(n) Path.GetFileName(n.myfullpath)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Single throws when the name is missing or listed twice, which fails the test.
    ''' </summary>
    Private Function NodeOf(file As String) As CustomNode
        Return Editor.TreeView1.Nodes(0).Nodes.Cast(Of CustomNode).Single(Function(n) Path.GetFileName(n.myfullpath) = file)
    End Function

    <Fact>
    Public Sub TheTreeListsWebFilesAndAllFilesWhenAsked()
        NewWebsite()
        ' These entries are made on disk after the site exists. The tree is expected to show them
        ' only after PictureBox2 is clicked.
        File.WriteAllText(Site & "/notes.md", "")
        Directory.CreateDirectory(Site & "/sub")
        File.WriteAllText(Site & "/sub/inner.md", "")
        ' Checks that PictureBox2 lies inside the left panel, where a user could reach it, because
        ' ClickOn raises the click without regard to where the picture is.
        Assert.InRange(Editor.PictureBox2.Right, 0, Editor.SplitContainer1.Panel1.Width)
        Dialogs.ClickOn(Editor.PictureBox2)
        ' With CheckBox1 off, notes.md and the blank project's favicon.ico are left out, but the
        ' folder sub and its contents are listed. With it on, every entry shows.
        Assert.Equal({"index.html", "main.css", "script.js", "sub"}, Listed())
        Assert.Equal("inner.md", Path.GetFileName(NodeOf("sub").Nodes.Cast(Of CustomNode).Single().myfullpath))
        Editor.CheckBox1.Checked = True
        Assert.Equal({"favicon.ico", "index.html", "main.css", "notes.md", "script.js", "sub"}, Listed())
    End Sub

    <Fact>
    Public Sub AnExtensionOpenedFromItsFileHidesItsInfoFileAndShowsItsPopup()
        ' The site is built by hand. The .abext and .wbs files carry the site's name, and the
        ' info.txt lines are the name, a blank description, an image, the type "popup" and the
        ' size "300,300".
        Directory.CreateDirectory(Site)
        For Each f As String In {"popup.html", "main.css", name & ".abext", name & ".wbs"}
            File.WriteAllText(Site & "/" & f, f)
        Next
        File.WriteAllLines(Site & "/info.txt", {name, "", "image.png", "popup", "300,300"})
        ' The .wbs file is given as the command line. The tree then leaves out info.txt, the
        ' .abext file and the .wbs file, and the editor shows popup.html, whose text is its own
        ' name.
        Start(Site & "/" & name & ".wbs")
        Assert.Equal({"main.css", "popup.html"}, Listed())
        Assert.Equal("popup.html", Editor.htmltb.Text)
    End Sub

    <Fact>
    Public Sub SelectingAFileLoadsItAndEveryEditSavesIt()
        NewWebsite()
        ' Selecting a node loads that file into htmltb. A new site's main.css holds
        ' MainForm.DefaultCSS.
        Editor.TreeView1.SelectedNode = NodeOf("main.css")
        Assert.Equal(MainForm.DefaultCSS, Editor.htmltb.Text)
        ' The assignment alone saves the file and sets savestat; no save command is given.
        Editor.htmltb.Text = "body { color: red; }"
        Assert.Equal("body { color: red; }", File.ReadAllText(Site & "/main.css"))
        Assert.Equal("Website saved!", Editor.savestat.Text)
        Editor.TreeView1.SelectedNode = NodeOf("index.html")
        Editor.htmltb.Text = "<p>new</p>"
        Assert.Equal("<p>new</p>", File.ReadAllText(Site & "/index.html"))
        ' After an edit to index.html the browser is pointed at lasthtml. The two are compared as
        ' Uri so that string forms of the path don't matter.
        Assert.Equal(New Uri(Editor.lasthtml), Editor.chromebrowser.Source)
    End Sub

    <Fact>
    Public Sub ClosingTheTabShowsTheSplashAgain()
        ' ExButton2 on the editor closes its own tab. With no tab left, the splash must show
        ' again.
        NewWebsite().ExButton2.PerformClick()
        Assert.Equal(0, main.mytab.TabCount)
        Assert.True(main.splashmain.Visible)
    End Sub

    ''' <summary>Two new websites, the second of the test's name with "b" after it.</summary>
    Private Function TwoWebsites() As WebsiteEditor
        ' The second answer is queued only after the first NewWebsite returns, so each InputBox
        ' takes its own name. Editor is then the second site's tab.
        Dim first As WebsiteEditor = NewWebsite()
        dialogs.Type(name & "b")
        main.BlankProjectToolStripMenuItem.PerformClick()
        Return first
    End Function

    <Fact>
    Public Sub ClosingOneOfTwoWebsitesKeepsTheOtherWorking()
        Dim first As WebsiteEditor = TwoWebsites()
        ' After the second tab closes, the first must be selected and still save into the test's
        ' folder, which Site names without the "b".
        main.ActiveControl = Editor.ExButton2
        Editor.ExButton2.PerformClick()
        Assert.Same(first, Editor)
        Editor.htmltb.Text = "<p>kept</p>"
        Assert.Equal("<p>kept</p>", File.ReadAllText(Site & "/index.html"))
    End Sub

    <Fact>
    Public Sub AWebsiteDeletedOutsideClosesItsTabWithANotice()
        Dim first As WebsiteEditor = TwoWebsites()
        ' Only the second site's folder is deleted, behind the program's back. The edit below is
        ' what makes the program find this out, close that tab with a notice and fall back to the
        ' first.
        Directory.Delete(Site & "b", True)
        main.ActiveControl = Editor.htmltb
        Editor.htmltb.Text = "lost"
        Assert.Same(first, Editor)
        Assert.StartsWith("This website has been deleted outside of CodeLab", Notice)
    End Sub

    <Fact>
    Public Sub AddNewFileWritesTheDefaultTextOfItsType()
        NewWebsite()
        ' The AddFile dialog gets the name "theme" and the type at index 1. The assertions show
        ' that this type writes a ".css" file holding DefaultCSS.
        dialogs.Answer(Sub(f)
                           Dim add As AddFile = DirectCast(f, AddFile)
                           add.TextBox1.Text = "theme"
                           add.ComboBox1.SelectedIndex = 1
                           add.ExButton2.PerformClick()
                       End Sub)
        ' The menu item opens the same AddFile dialog that Editor.ExButton1 opens in the theory
        ' below.
        main.NewFileToolStripMenuItem.PerformClick()
        Assert.Equal(MainForm.DefaultCSS, File.ReadAllText(Site & "/theme.css"))
        Assert.Contains("theme.css", Listed())
        Assert.Equal("File added successfully!", Notice)
    End Sub

    <Theory>
    <InlineData(" ", "Please enter a name for the file!")>
    <InlineData("index", "A file by this name already exists! Please delete it or change this file's name!")>
    Public Sub AddNewFileRefusesBlankAndExistingNames(file As String, message As String)
        NewWebsite()
        ' The dialog is closed after OK because a refused name leaves it open. The test then
        ' checks that it was disposed, rather than left for Dialogs to close after 5 s as
        ' unanswered.
        dialogs.Answer(Sub(f)
                           Dim add As AddFile = DirectCast(f, AddFile)
                           add.TextBox1.Text = file
                           add.ExButton2.PerformClick()
                           add.Close()
                       End Sub)
        Editor.ExButton1.PerformClick()
        ' Dialogs answers each refusal's message box with OK and records its text, so exactly one
        ' message must be seen.
        Assert.Equal({message}, dialogs.Messages)
        Assert.True(dialogs.Answered.OfType(Of AddFile).Single().IsDisposed)
        ' The "index" name is refused, so index.html must keep the blank project's DefaultHTML.
        Assert.Equal(MainForm.DefaultHTML, IO.File.ReadAllText(Site & "/index.html"))
    End Sub

    <Theory>
    <InlineData("banner", True)>
    <InlineData("banner.png", False)>
    Public Sub AddExistingFileCopiesItUnderANameWithoutADot(newname As String, copied As Boolean)
        NewWebsite()
        ' A file outside the site is the source. ChooseFile is queued before Type because the open
        ' dialog comes first and the InputBox for the new name second.
        Dim picture As String = Path.Combine(Path.GetTempPath(), name & ".png")
        File.WriteAllText(picture, "picture")
        dialogs.ChooseFile(picture).Type(newname)
        main.ExistingFileToolStripMenuItem.PerformClick()
        ' "banner" is copied as banner.png, taking the source's extension. "banner.png" has a dot
        ' and is refused with a notice starting "The file (", and nothing is copied.
        Assert.Equal(copied, File.Exists(Site & "/banner.png"))
        Assert.Equal(copied, Not Notice.StartsWith("The file ("))
    End Sub

    <Fact>
    Public Sub AddFolderMakesItOnceAndRefusesItAgain()
        NewWebsite()
        ' ExButton3 and the New Folder menu item both ask for the folder name. The second attempt
        ' with the same name must give one message and make nothing new.
        dialogs.Type("assets")
        Editor.ExButton3.PerformClick()
        Assert.True(Directory.Exists(Site & "/assets"))
        Assert.Contains("assets", Listed())
        dialogs.Type("assets")
        main.NewFolderToolStripMenuItem.PerformClick()
        Assert.Equal({"This folder name already exists!"}, dialogs.Messages)
    End Sub
End Class
