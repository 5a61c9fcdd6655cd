Imports CodeLab

Public Class PreviewTests
    Inherits CodeLabTest

    Private Function OnTop(c As Control) As Boolean
        ' Index 0 in the parent's control collection is the front of the z-order, so a control
        ' there is on top.
        Return c.Parent.Controls.GetChildIndex(c) = 0
    End Function

    Private Sub NewExtension(button As String)
        ' The typed name answers the name prompt and the clicked button picks the extension type,
        ' so both answers must be queued before the menu click.
        dialogs.Type(name).Click(button)
        main.MelvaTraExtensionToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ThePaneButtonsAndTheTestMenuBringTheirPreviewForward()
        NewWebsite().iebtn.PerformClick()
        Assert.True(OnTop(Editor.iebrowser))
        Editor.chromebtn.PerformClick()
        Assert.True(OnTop(Editor.chromebrowser))
        ' The Chrome pane must show the last HTML the editor wrote, compared as a Uri.
        Assert.Equal(New Uri(Editor.lasthtml), Editor.chromebrowser.Source)
        main.WithTridenToolStripMenuItem.PerformClick()
        Assert.True(OnTop(Editor.iebrowser))
        main.TestInChromeToolStripMenuItem.PerformClick()
        Assert.True(OnTop(Editor.chromebrowser))
    End Sub

    <Fact>
    Public Sub ExternalPreviewOfAPopupHasThePopupsSize()
        NewExtension("Popup")
        main.ExternalPreviewToolStripMenuItem.PerformClick()
        Dim preview As ExternalPreview = Application.OpenForms.OfType(Of ExternalPreview).Single()
        ' A popup extension is previewed at the 300 by 300 size written in its info.txt.
        Assert.Equal(New Size(300, 300), preview.WebControl1.Size)
        Assert.Equal(New Uri(Editor.lasthtml), preview.WebControl1.Source)
        ' A width that the window can't reach leaves it as narrow as it goes.
        File.WriteAllText(Site & "/info.txt", File.ReadAllText(Site & "/info.txt").Replace("300,300", "0,250"))
        main.ExternalPreviewToolStripMenuItem.PerformClick()
        ' The earlier reference is still used, so the second click must reuse the same preview
        ' window and take the new 250 height.
        Assert.Equal(250, preview.WebControl1.Height)
    End Sub

    <Fact>
    Public Sub ExternalPreviewOfAWebsiteCanBeSized()
        NewWebsite()
        main.ExternalPreviewToolStripMenuItem.PerformClick()
        Dim preview As ExternalPreview = Application.OpenForms.OfType(Of ExternalPreview).Single()
        Assert.Equal(FormBorderStyle.Sizable, preview.FormBorderStyle)
        ' A website's preview can be resized by the user and opens the site's index.html.
        Assert.EndsWith("index.html", preview.WebControl1.Source.ToString())
    End Sub

    <Fact>
    Public Sub WithNoPageChosenThereIsNoExternalPreview()
        NewExtension("JavaScript Inject")
        main.ExternalPreviewToolStripMenuItem.PerformClick()
        ' Opening and closing the Run In drop-down also checks for a chosen page, which gives the
        ' second of the two messages counted below and hides the Chrome item.
        main.RunInToolStripMenuItem.ShowDropDown()
        main.RunInToolStripMenuItem.HideDropDown()
        Assert.Equal(2, dialogs.Messages.Where(Function(m) m = "You must select an HTML file before running the external preview!").Count())
        Assert.Empty(Application.OpenForms.OfType(Of ExternalPreview))
        Assert.False(main.GoogleChromeToolStripMenuItem.Visible)
    End Sub

    <Fact>
    Public Sub BrowsersThatAreNotHereGetTheProgramsOwnMessages()
        NewWebsite()
        ' "No" declines the offer to install MelvaTra, the only message here that asks a question.
        dialogs.Click("No")
        main.MelvaTrarToolStripMenuItem.PerformClick()
        main.GoogleChromeToolStripMenuItem.PerformClick()
        main.FirefoxToolStripMenuItem.PerformClick()
        Assert.Equal({"MelvaTra could not be found on this computer! Would you like to install it?",
                      "Chrome could not be found. Please install it if you wish to test with it!",
                      "Firefox could not be found. Please install it if you wish to test with it!"}, dialogs.Messages)
    End Sub
End Class
