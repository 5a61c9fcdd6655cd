Imports CodeLab

''' <summary>
''' Tests of the Edit Extension Information dialog and of what it writes to the site's info.txt,
''' whose lines are the name, the description, the image, the type and then, for a popup, the size.
''' </summary>
Public Class ExtensionInfoTests
    Inherits CodeLabTest

    ''' <summary>A new extension of this type, with Edit Extension Information filled and saved.</summary>
    Private Sub EditInfo(button As String, fill As Action(Of ExtensionInfo))
        ' The button's text picks the extension type on the window that follows the name InputBox.
        dialogs.Type(name).Click(button)
        main.MelvaTraExtensionToolStripMenuItem.PerformClick()
        dialogs.Answer(Sub(f)
                           fill(DirectCast(f, ExtensionInfo))
                           DirectCast(f, ExtensionInfo).ExButton1.PerformClick()
                           ' A refused save leaves the dialog open, so it is closed here.
                           ' Otherwise Dialogs would close it after 5 s and log it as unanswered.
                           If f.Visible Then f.Close()
                       End Sub)
        ' The Project menu is opened and closed before its item is clicked.
        ' OnlyAnExtensionCanEditItsInformation relies on this same step to read the items' Enabled
        ' state.
        main.ProjectToolStripMenuItem.ShowDropDown()
        main.ProjectToolStripMenuItem.HideDropDown()
        main.EditExtensionInfoToolStripMenuItem1.PerformClick()
    End Sub

    Private Function Info() As String()
        Return File.ReadAllLines(Site & "/info.txt")
    End Function

    <Fact>
    Public Sub TheInformationLoadsAndSaves()
        Dim loaded As String = Nothing
        EditInfo("Popup", Sub(ei)
                              loaded = ei.WaterMarkTextBox1.Text & "|" & ei.WaterMarkTextBox2.Text & "|" & ei.WaterMarkTextBox3.Text & "|" & ei.WaterMarkTextBox4.Text
                              ei.WaterMarkTextBox2.Text = "Shows the weather"
                              ei.WaterMarkTextBox3.Text = "400"
                          End Sub)
        ' A new popup loads with its name, "My Description goes here!" and 300 for both size
        ' boxes.
        Assert.Equal(name & "|My Description goes here!|300|300", loaded)
        ' The size line is box 3 then box 4, so setting box 3 to 400 gives "400,300".
        Assert.Equal({name, "Shows the weather", "image.png", "popup", "400,300"}, Info())
    End Sub

    <Fact>
    Public Sub OnlyAPopupHasASize()
        EditInfo("Background Script", Sub(ei) Assert.False(ei.WaterMarkTextBox3.Enabled))
        ' A background script has no size line. Its third line, at index 2, is skipped and not
        ' checked.
        Assert.Equal({name, "My Description goes here!", "bg"}, Info().Where(Function(l, i) i <> 2))
    End Sub

    <Fact>
    Public Sub BlankValuesAreRefused()
        EditInfo("Popup", Sub(ei) ei.WaterMarkTextBox4.Text = " ")
        Assert.Equal({"You cannot leave any values blank!"}, dialogs.Messages)
        ' A single space counts as blank, so info.txt keeps the old size.
        Assert.Equal("300,300", Info()(4))
    End Sub

    <Fact>
    Public Sub TheSizeBoxesTakeDigitsOnly()
        Dim typed As New List(Of Boolean)
        EditInfo("Popup", Sub(ei)
                              ' Press reports whether the box took the key: the digit "7" is taken
                              ' and "x" is refused.
                              typed.AddRange("7x".Select(Function(key) Dialogs.Press(ei.WaterMarkTextBox3, key)))
                          End Sub)
        Assert.Equal({True, False}, typed)
    End Sub

    <Fact>
    Public Sub OnlyAnExtensionCanEditItsInformation()
        NewWebsite()
        main.ProjectToolStripMenuItem.ShowDropDown()
        main.ProjectToolStripMenuItem.HideDropDown()
        Assert.False(main.EditExtensionInfoToolStripMenuItem1.Enabled)
        Assert.False(main.ExportExtensionToolStripMenuItem.Enabled)
    End Sub
End Class
