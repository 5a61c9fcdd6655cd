Imports System.IO
Public Class FTPPanel
    Public myname As String = ""
    Public mypath As String = ""
    Public myfont As Font
    Sub New(ByVal path As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mypath = path
        ' The display name is the text after the last \ or /. For example, "C:\sites\MySite" gives
        ' "MySite". With no separator, the index is -1 + 1 = 0, so the whole path is used.
        myname = mypath.Substring(mypath.LastIndexOfAny({"\"c, "/"c}) + 1)
        myfont = New Font("open sans", 13)
    End Sub
    Private Sub FTPPanel_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Using sf2 As New StringFormat
            sf2.Alignment = StringAlignment.Near
            sf2.LineAlignment = StringAlignment.Center
            sf2.Trimming = StringTrimming.EllipsisCharacter

            ' The name sits in a box 275 pixels wide starting at x = 3, centred vertically. Text
            ' too long for the box is cut with an ellipsis.
            e.Graphics.DrawString(myname, myfont, Brushes.Black, New RectangleF(New Point(3, 3), New Size(275, Me.Height - 6)), sf2)
        End Using
        ' A one-pixel line along the bottom edge separates this row from the next.
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1) 'draw line
    End Sub

    ''' <summary>
    ''' The panel's own font goes with it, as the list is made anew.
    ''' </summary>
    Private Sub FTPPanel_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        myfont.Dispose()
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        Dim f As New FileTransfer.FTPLoginInfo
        With f
            ' info.txt is read once per field. A file with fewer than five lines throws here, and
            ' nothing in this handler catches it.
            .name = File.ReadAllLines(mypath & "\info.txt")(0)
            .host = File.ReadAllLines(mypath & "\info.txt")(1)
            .username = File.ReadAllLines(mypath & "\info.txt")(2)
            .password = File.ReadAllLines(mypath & "\info.txt")(3)
            .port = File.ReadAllLines(mypath & "\info.txt")(4)
        End With
        Dim frm As New FileTransfer(f)
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles ExButton1.Click
        Dim b = MsgBox("Do you really want to delete this website (will not delete FTP account, just local login information)?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "FTP Manager")
        If b = MsgBoxResult.Yes Then

            Try
                ' The recursive delete removes the site folder together with its info.txt. The
                ' parent form must be an FTPSiteManager, because a failed cast lands in the Catch
                ' below.
                Directory.Delete(mypath, True)
                DirectCast(Me.ParentForm, FTPSiteManager).GetFTPWebsites()
            Catch ex As Exception
                MsgBox("Oh no! This FTP site couldn't be deleted!" & vbNewLine & vbNewLine & ex.ToString)
            End Try
        End If

    End Sub
    Private Sub ExButton3_Click(sender As System.Object, e As System.EventArgs) Handles ExButton3.Click
        ' Editing reuses the create dialog, filled from the saved file. Saving then goes through
        ' CreateSite, which asks before overwriting the folder with that name.
        Dim d As New FTPCreateDialog(DirectCast(Me.ParentForm, FTPSiteManager))
        Dim info As String() = File.ReadAllLines(mypath & "\info.txt")
        ' Choosing by line index lets a file with fewer than five lines fill only the fields it
        ' has. Any lines after the fifth are ignored.
        For p = 0 To info.Length - 1

            Select Case p
                Case 0
                    d.nametxt.Text = info(p)
                Case 1
                    d.host.Text = info(p)
                Case 2
                    d.uname.Text = info(p)
                Case 3
                    d.pass.Text = info(p)

                Case 4
                    d.port.Text = info(p)
            End Select
        Next


        d.ShowDialog()
        ' The dialog is disposed once it closes, whether or not anything was saved.
        d.Dispose()
    End Sub
End Class
