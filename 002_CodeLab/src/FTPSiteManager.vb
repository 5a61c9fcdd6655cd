' Shows one FTPPanel for each saved FTP site in a scrolling list, and offers a dialog for adding a
' new site. On load, GetFTPWebsites ensures the config folders exist, removes the old panels and
' builds new ones from the subfolders of MainForm.FTPDirPath. Label1 is shown only when that list
' is empty.
Imports System.IO

Public Class FTPSiteManager
    Private Sub FTPSiteManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetFTPWebsites()
    End Sub

    Sub GetFTPWebsites()
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config")
            Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config\ftp")
        End If

        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config\ftp") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config\ftp")
        End If


        ' Disposing a control removes it from Controls, so the loop walks backwards to keep the
        ' remaining indices valid.
        For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            FlowLayoutPanel1.Controls(i).Dispose()
        Next

        ' Each subdirectory of MainForm.FTPDirPath becomes one panel. Panels are 17 pixels
        ' narrower than the list when there are more than six FTP sites, otherwise 2.
        For Each b As String In IO.Directory.GetDirectories(MainForm.FTPDirPath)
            If Directory.GetDirectories(MainForm.FTPDirPath).Length > 6 Then
                Dim panel As New FTPPanel(b)
                panel.Width = FlowLayoutPanel1.Width - 17
                FlowLayoutPanel1.Controls.Add(panel)
            Else
                Dim panel As New FTPPanel(b)
                panel.Width = FlowLayoutPanel1.Width - 2
                FlowLayoutPanel1.Controls.Add(panel)
            End If
        Next

        ' Label1 acts as the empty-list notice.
        If FlowLayoutPanel1.Controls.Count = 0 Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        Dim Create As New FTPCreateDialog(Me)
        Create.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        Create.Dispose()
    End Sub

    Private Sub FlowLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles FlowLayoutPanel1.Paint
        ' The -1 keeps the right and bottom border lines inside the panel's visible area.
        e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 0, FlowLayoutPanel1.Width - 1, FlowLayoutPanel1.Height - 1))
    End Sub
End Class
