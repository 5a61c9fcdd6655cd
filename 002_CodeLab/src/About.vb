''' <summary>
''' Shows the program's version in Label2 on load, and closes on ExButton1.
''' </summary>
Public Class About
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & AppVersion
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        Close()
    End Sub
End Class
