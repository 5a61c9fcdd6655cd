Imports System.IO

Public Class Website_Manager
    Private Sub Website_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetWebsites()
    End Sub

    ''' <summary>
    ''' Lists each website folder of MainForm.MainDirPath as a panel. Past six websites the list
    ''' scrolls, so the panels are made narrower by the scroll bar's width.
    ''' </summary>
    Sub GetWebsites()
        For i As Integer = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            FlowLayoutPanel1.Controls(i).Dispose()
        Next
        Dim websites As String() = Directory.GetDirectories(MainForm.MainDirPath)
        For Each b As String In websites
            FlowLayoutPanel1.Controls.Add(New WebsitePanel(b) With {.Width = FlowLayoutPanel1.Width - If(websites.Length > 6, 17, 2)})
        Next
        Label1.Visible = FlowLayoutPanel1.Controls.Count = 0
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        MainForm.ShowOpenWebsiteDialog()
    End Sub

    Private Sub FlowLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles FlowLayoutPanel1.Paint
        e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 0, FlowLayoutPanel1.Width - 1, FlowLayoutPanel1.Height - 1))
    End Sub
End Class
