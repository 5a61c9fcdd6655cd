Imports System.IO

''' <summary>
''' One website of the Website Manager: its name, an Open and a Delete button.
''' </summary>
Public Class WebsitePanel
    Public myname As String = ""
    Public mypath As String = ""
    Public myfont As Font

    Sub New(ByVal path As String)
        InitializeComponent()
        mypath = path
        ' Keeps the part after the last \ or /, so "C:\Sites\blog" gives "blog". A path with no
        ' separator stays whole, because -1 + 1 is 0.
        myname = mypath.Substring(mypath.LastIndexOfAny({"\"c, "/"c}) + 1)
        ' Each panel makes its own font, which WebsitePanel_Disposed frees.
        myfont = New Font("open sans", 13)
    End Sub

    Private Sub WebsitePanel_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using sf2 As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            ' Names wider than 275 pixels end in an ellipsis and are centred vertically.
            e.Graphics.DrawString(myname, myfont, Brushes.Black, New RectangleF(New Point(3, 3), New Size(275, Me.Height - 6)), sf2)
        End Using
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    ''' <summary>
    ''' The panel's own font goes with it, as the list is made anew.
    ''' </summary>
    Private Sub WebsitePanel_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        myfont.Dispose()
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        ' Opens the site through the default MainForm instance.
        MainForm.OpenWebsite(mypath)
    End Sub

    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles ExButton1.Click
        If MsgBox("Do you really want to delete the website """ & myname & """ and all its files? (Cannot be undone)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Website Manager") = MsgBoxResult.Yes Then
            Try
                ' Deletes the folder together with all its files and subfolders.
                Directory.Delete(mypath, True)
                ' GetWebsites disposes every panel in the list, this one included, so nothing may
                ' use this panel after this call.
                DirectCast(Me.ParentForm, Website_Manager).GetWebsites()
            Catch ex As Exception
                MsgBox("Oh no! This website couldn't be deleted!" & vbNewLine & vbNewLine & ex.ToString)
            End Try
        End If
    End Sub
End Class
