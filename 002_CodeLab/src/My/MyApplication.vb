Namespace My
    Partial Friend Class MyApplication

#Region "Handle Unhandled Exceptions"
        ''' <summary>
        ''' Shows a notice whose "View error" action opens the full exception text in a message box,
        ''' and keeps CodeLab running, as the notice says.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = False
            Global.CodeLab.MainForm.NotifyUser("Oh no! An error has occured! CodeLab will attempt to continue!", SystemIcons.Error.ToBitmap, Sub() MsgBox(e.Exception.ToString), "View error")

        End Sub
#End Region


   
    End Class
End Namespace
