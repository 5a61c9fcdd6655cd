Imports CodeLab

Public Class InsertElementTests
    Inherits CodeLabTest

    ''' <summary>
    ''' Opens Insert Element on a new website, fills it and clicks "Copy element to clipboard";
    ''' a refused snippet leaves the window open, and it is closed then.
    ''' </summary>
    Private Sub Insert(fill As Action(Of InsertElement), ParamArray files As String())
        NewWebsite()
        For Each f As String In files
            File.WriteAllText(Site & "/" & f, "")
        Next
        Clipboard.SetText("before")
        ' The clipboard is set to "before" first so that a refused snippet can be told apart: the
        ' refusal tests check it is still "before" afterwards.
        dialogs.Answer(Sub(f)
                           ' The answer has to be registered before the menu click below shows the
                           ' window. It fills the form, presses the copy button, and closes the
                           ' window only when the copy left it open.
                           fill(DirectCast(f, InsertElement))
                           DirectCast(f, InsertElement).ExButton1.PerformClick()
                           If f.Visible Then f.Close()
                       End Sub)
        main.InsertElementToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub TextSnippetCarriesItsTagFontAndSizeInPoints()
        Dim font As Font = Nothing
        Insert(Sub(ie)
                   ie.txttext.Text = "Hello"
                   ' Index 1 of the tag combo gives the h1 tag that the expected snippet carries.
                   ie.txtcombo.SelectedIndex = 1
                   ' The font is read back from the form instead of being fixed, so the
                   ' expectation follows whatever font the text box has. Font.Size is in points,
                   ' which is why the text ends in "pt".
                   font = ie.txtfont.Font
               End Sub)
        Assert.Equal("<h1 style=""font-family:" & font.FontFamily.Name & ";font-size:" & font.Size & "pt"">Hello</h1>", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub VideoSnippetEmbedsTheIdAtItsSize()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 1
                   ie.vidurl.Text = "abc123"
                   ' Only the width is typed, so the 200 height in the expected snippet is the
                   ' form's own default.
                   ie.vidwidth.Text = "320"
               End Sub)
        Assert.Equal("<iframe width=""320"" height=""200"" src=""http://www.youtube.com/embed/abc123"" allowfullscreen></iframe>", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ImageSnippetUsesALocalPictureWithItsSize()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 2
                   ' The local image chosen is the "logo.png" that Insert writes into the site.
                   ' Sizing stays on, so the default 200 by 200 is written.
                   ie.uselocalimg.Checked = True
               End Sub, "logo.png")
        Assert.Equal("<img src=""logo.png"" width=""200"" height=""200""  />", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ImageSnippetUsesTheUrlGiven()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 2
                   ie.uselocalimg.Checked = False
                   ' With sizing turned off, no width or height attributes appear and only src is
                   ' left.
                   ie.imgsizing.Checked = False
                   ie.imgurls.Text = "http://example.com/a.png"
               End Sub)
        Assert.Equal("<img src=""http://example.com/a.png""  />", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub TableSnippetHasTheRowsAndColumnsChosen()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 3
                   ' The counts below show that these indices give 2 rows and 3 columns, so 2 × 3
                   ' = 6 cells.
                   ie.rows.SelectedIndex = 1
                   ie.columns.SelectedIndex = 2
               End Sub)
        Dim table As String = Clipboard.GetText()
        ' Splitting on a tag and taking one away counts how often the tag appears. For example,
        ' two "<tr>" split the text into three pieces, and 3 − 1 = 2.
        Assert.Equal(2, table.Split({"<tr>"}, StringSplitOptions.None).Length - 1)
        Assert.Equal(6, table.Split({"<td>"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub ListSnippetHoldsTheItemsAdded()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 4
                   ' The three typed answers are used in order by the three presses of ExButton4,
                   ' each adding one item. The ExButton3 press then drops "gone", which the
                   ' expected list lacks.
                   dialogs.Type("one").Type("two").Type("gone")
                   ie.ExButton4.PerformClick()
                   ie.ExButton4.PerformClick()
                   ie.ExButton4.PerformClick()
                   ie.ExButton3.PerformClick()
               End Sub)
        Assert.Equal("<ul>" & vbNewLine & "<li>one</li>" & vbNewLine & "<li>two</li>" & vbNewLine & "</ul>", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub BlockSnippetIsADivOrACenter()
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = 5
                   ' Index 1 of the block combo gives center rather than div, and the blank line
                   ' between the tags is the block's empty body.
                   ie.blockcombo.SelectedIndex = 1
               End Sub)
        Assert.Equal("<center>" & vbNewLine & vbNewLine & "</center>", Clipboard.GetText())
    End Sub

    <Theory>
    <InlineData(0, "", "Please fill in a text value!")>
    <InlineData(1, "", "Please fill in a video URL!")>
    <InlineData(1, "size", "You must specify a size for the video!")>
    <InlineData(2, "local", "There are no images saved as local files! To add one, please exit this window and click Project>Add>Existing file.")>
    <InlineData(2, "", "Please fill in an image URL!")>
    <InlineData(4, "", "Please add at least one item to the list!")>
    Public Sub EachSnippetRefusesWhatItLacks(tab As Integer, lack As String, message As String)
        Insert(Sub(ie)
                   ie.TabControl1.SelectedIndex = tab
                   ' "local" ticks the local-image box although no file was made, "size" gives a
                   ' video id with a blank height, and an empty lack leaves the tab's fields
                   ' blank.
                   ie.uselocalimg.Checked = lack = "local"
                   If lack = "size" Then ie.vidurl.Text = "abc123" : ie.vidheight.Text = ""
               End Sub)
        ' Exactly one message is expected, so a refusal must raise only its own warning.
        Assert.Equal({message}, dialogs.Messages)
        ' The window must end up disposed, whether the program closed it or Insert's answer closed
        ' it because it stayed open.
        Assert.True(dialogs.Answered.OfType(Of InsertElement).Single().IsDisposed)
        Assert.Equal("before", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub SizeBoxesTakeDigitsOnly()
        Dim typed As New List(Of Boolean)
        Insert(Sub(ie)
                   ' Dialogs.Press reports for each key whether the box took it: the digit "4" is
                   ' taken and the letter "a" is refused, which gives True, False.
                   typed.AddRange("4a".Select(Function(key) Dialogs.Press(ie.imgwidth, key)))
               End Sub)
        Assert.Equal({True, False}, typed)
    End Sub
End Class
