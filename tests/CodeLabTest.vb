Imports System.Collections.ObjectModel
Imports CodeLab

''' <summary>
''' Starts CodeLab's main window, as the program does, for one test, and closes it and every
''' window it opened after.
''' </summary>
Public MustInherit Class CodeLabTest
    Implements IDisposable

    Private ReadOnly form As MainForm = CodeLab.My.MyProject.Forms.MainForm
    Protected ReadOnly dialogs As New Dialogs
    Protected ReadOnly name As String = "Site" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New()
        ' The update check at start finds no site: nothing leaves this machine.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", 9)
    End Sub

    ''' <summary>Shows the main window with this command line.</summary>
    Protected Sub Start(ParamArray args As String())
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(CodeLab.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
        form.Show()
    End Sub

    ''' <summary>The main window, started with no command line if it is not yet.</summary>
    Protected ReadOnly Property main As MainForm
        Get
            If Not form.Visible Then Start()
            Return form
        End Get
    End Property

    ''' <summary>The website folder that a test's name gives.</summary>
    Protected ReadOnly Property Site As String
        Get
            Return MainForm.MainDirPath.Replace("\", "/") & "/" & name
        End Get
    End Property

    Protected ReadOnly Property Editor As WebsiteEditor
        Get
            Return main.SelectedWebsiteTab
        End Get
    End Property

    ''' <summary>A new blank website of the test's name, open in the editor.</summary>
    Protected Function NewWebsite() As WebsiteEditor
        dialogs.Type(name)
        main.BlankProjectToolStripMenuItem.PerformClick()
        Return Editor
    End Function

    ''' <summary>The text of the newest notification bar.</summary>
    Protected ReadOnly Property Notice As String
        Get
            Return If(main.MyNotifications.Count = 0, "", main.MyNotifications(0).Label1.Text)
        End Get
    End Property

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        form.Dispose()
        Assert.Equal(0, dialogs.Pending)
        Assert.DoesNotContain(dialogs.Messages, Function(m) m.StartsWith("failed: ") OrElse m.StartsWith("unanswered: "))
    End Sub
End Class
