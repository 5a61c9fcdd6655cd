Imports CodeLab
Imports FastColoredTextBoxNS

''' <summary>
''' Each test makes a new blank website through the base class, puts text into its HTML box and
''' drives the main window's Edit menu items. It then checks the box, the clipboard or index.html on
''' disk, with no save step in between, since an edit in the box is expected to be written to the
''' file at once.
''' </summary>
Public Class EditMenuTests
    Inherits CodeLabTest

    ''' <summary>
    ''' Replacing the whole text counts as an edit, so index.html already holds this text when the
    ''' test goes on.
    ''' </summary>
    Private Function Page(text As String) As FastColoredTextBox
        NewWebsite()
        Editor.htmltb.Text = text
        Return Editor.htmltb
    End Function

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboardAndSave()
        Dim box As FastColoredTextBox = Page("<p>one</p>")
        ' In "<p>one</p>" offsets 3 to 5 are "one", so cutting them leaves "<p></p>" in the file.
        box.Select(3, 3)
        main.CutToolStripMenuItem.PerformClick()
        Assert.Equal("one", Clipboard.GetText())
        Assert.Equal("<p></p>", File.ReadAllText(Site & "/index.html"))
        ' An empty selection at the end puts the caret there, so the paste appends "one" and gives
        ' "<p></p>one". The later Copy changes only the clipboard, not the file.
        box.Select(box.TextLength, 0)
        main.PasteToolStripMenuItem.PerformClick()
        box.Select(0, 3)
        main.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("<p>", Clipboard.GetText())
        Assert.Equal("<p></p>one", File.ReadAllText(Site & "/index.html"))
    End Sub

    <Fact>
    Public Sub UndoAndRedoStepThroughTheEdits()
        Dim box As FastColoredTextBox = Page("first")
        ' The two full-text assignments are two undo steps: undo goes back to "first" on disk, and
        ' redo to "second" in the box.
        box.Text = "second"
        main.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("first", File.ReadAllText(Site & "/index.html"))
        main.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("second", box.Text)
    End Sub

    <Fact>
    Public Sub IndentMovesTheSelectedLines()
        Dim box As FastColoredTextBox = Page("a" & vbCrLf & "b" & vbCrLf & "c")
        ' With CRLF endings "a" and its line break take offsets 0 to 2, so offset 3 is "b" and 4
        ' characters reach "c" at offset 6. Both lines are indented; "a" is not.
        box.Select(3, 4)
        main.IncreaseIndentToolStripMenuItem.PerformClick()
        Assert.Equal("a" & vbCrLf & "    b" & vbCrLf & "    c", box.Text)
        ' Decrease is clicked twice to check that the lines end unindented and that the extra
        ' click removes none of their text.
        main.DecreaseIndentToolStripMenuItem.PerformClick()
        main.DecreaseIndentToolStripMenuItem.PerformClick()
        Assert.Equal("a" & vbCrLf & "b" & vbCrLf & "c", File.ReadAllText(Site & "/index.html"))
    End Sub

    <Fact>
    Public Sub FindSelectsTheNextMatchAndReplaceAllReplacesEvery()
        Dim box As FastColoredTextBox = Page("cat dog cat")
        main.FindToolStripMenuItem.PerformClick()
        Dim find As FindReplaceForm = Application.OpenForms.OfType(Of FindReplaceForm).Single()
        find.tbFind.Text = "cat"
        ' The first Find Next selects the "cat" at 0, and the second selects the one at 8, after
        ' "cat dog ".
        find.btFindNext.PerformClick()
        find.btFindNext.PerformClick()
        Assert.Equal(8, box.SelectionStart)
        ' The find window is closed before the replace window opens, so only one FindReplaceForm
        ' is open and Single does not throw.
        find.Close()
        main.FindAndReplaceToolStripMenuItem.PerformClick()
        Dim replace As FindReplaceForm = Application.OpenForms.OfType(Of FindReplaceForm).Single()
        replace.tbFind.Text = "cat"
        replace.tbReplace.Text = "cow"
        replace.btReplaceAll.PerformClick()
        Assert.Equal("cow dog cow", File.ReadAllText(Site & "/index.html"))
    End Sub
End Class
