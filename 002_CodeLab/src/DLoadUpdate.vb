Imports System.ComponentModel
Imports System.Net

''' <summary>
''' Downloads update.exe from the update site into the program's folder, showing the progress,
''' then starts it and closes.
''' </summary>
Public Class DLoadUpdate
    ''' <summary>
    ''' The file is saved beside the running program, and a new download writes over an earlier one.
    ''' </summary>
    Private ReadOnly updatepath As String = Application.StartupPath & "\update.exe"
    ''' <summary>
    ''' WithEvents wires the two handlers below. Because the download starts on the UI thread,
    ''' WebClient raises its events there.
    ''' </summary>
    Private WithEvents client As New WebClient

    ''' <summary>
    ''' Starting on Shown rather than Load puts the window on screen before progress arrives.
    ''' </summary>
    Private Sub DLoadUpdate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        client.DownloadFileAsync(New Uri("http://updates.example/update.exe"), updatepath)
    End Sub

    Private Sub client_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        CustomProgressBar1.Progress = e.ProgressPercentage
        CustomProgressBar1.TextDisplayed = e.ProgressPercentage & "%"
    End Sub

    ''' <summary>
    ''' Runs after success, failure and cancellation alike. The form closes in every case, and
    ''' update.exe is started only when no error came back.
    ''' </summary>
    Private Sub client_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles client.DownloadFileCompleted
        If e.Error IsNot Nothing Then
            MsgBox("The update could not be downloaded: " & e.Error.Message)
        Else
            CustomProgressBar1.Progress = 100
            Process.Start(updatepath)
        End If
        Close()
    End Sub
End Class
