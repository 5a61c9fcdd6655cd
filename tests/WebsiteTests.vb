Imports CodeLab

Public Class WebsiteTests
    Inherits CodeLabTest

    <Fact>
    Public Sub NewBlankWebsiteIsWrittenAndOpensInATab()
        dialogs.Type(name)
        main.BlankProjectToolStripMenuItem.PerformClick()

        For Each f As String In {"index.html", "main.css", "script.js", name & ".wbs", "favicon.ico"}
            Assert.True(File.Exists(Site & "/" & f), f)
        Next
        Assert.Equal(MainForm.DefaultHTML, File.ReadAllText(Site & "/index.html"))
        Assert.Equal(name, main.mytab.SelectedTab.Text)
        Assert.False(main.splashmain.Visible)
    End Sub
End Class
