Imports CodeLab

''' <summary>
''' Starts CodeLab's main window, as the program does, for one test, and closes it after.
''' </summary>
Public MustInherit Class CodeLabTest
    Implements IDisposable

    Protected ReadOnly main As MainForm = CodeLab.My.MyProject.Forms.MainForm
    Protected ReadOnly dialogs As New Dialogs
    Protected ReadOnly name As String = "Site" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New()
        main.Show()
    End Sub

    ''' <summary>The website folder that a test's name gives.</summary>
    Protected ReadOnly Property Site As String
        Get
            Return MainForm.MainDirPath & "/" & name
        End Get
    End Property

    Protected ReadOnly Property Editor As WebsiteEditor
        Get
            Return main.SelectedWebsiteTab
        End Get
    End Property

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot main).ToList()
            f.Dispose()
        Next
        main.Dispose()
        Assert.Equal(0, dialogs.Pending)
    End Sub
End Class
