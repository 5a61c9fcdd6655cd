''' <summary>
''' A dialog with three buttons, each of which stores 0, 1 or 2 in type, sets DialogResult to OK and
''' closes. The caller reads type after ShowDialog returns OK.
''' </summary>
Public Class ExtensionTypeChooser
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Stays 0 if the dialog closes without a button press, in which case DialogResult is not OK.
    ''' </summary>
    Public type As Integer = 0

    Private Sub Label1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, Label1.Height - 1, Width, Label1.Height - 1)
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        '0
        type = 0
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        '1
        type = 1
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub ExButton3_Click(sender As Object, e As EventArgs) Handles ExButton3.Click
        '2
        type = 2
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
