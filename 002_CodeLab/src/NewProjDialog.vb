Public Class NewProjDialog
    ''' <summary>
    ''' 0 is a website and 1 is a MelvaTra extension. Closing the window leaves 0, so check
    ''' DialogResult first.
    ''' </summary>
    Public type As Integer = 0

    Private Sub Label1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, Label1.Height - 1, Width, Label1.Height - 1)
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        type = 0
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        type = 1
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
