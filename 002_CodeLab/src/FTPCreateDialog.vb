Imports System.IO
Public Class FTPCreateDialog

    ''' <summary>
    ''' The port box can be edited only while CheckBox1 is checked, and it is read-only otherwise.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        port.ReadOnly = Not CheckBox1.Checked

    End Sub

    ''' <summary>
    ''' The owning site manager is kept so that a successful save can make it reload its list of
    ''' sites.
    ''' </summary>
    Sub New(ByVal frm As FTPSiteManager)


        ' This call is required by the designer.
        InitializeComponent()

        myfrm = frm
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public myfrm As FTPSiteManager
    ''' <summary>
    ''' The dialog closes only when CreateSite returns True. After a blank field, a declined
    ''' overwrite or an error, it stays open with the typed values kept.
    ''' </summary>
    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        If CreateSite() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            myfrm.GetFTPWebsites()
            Me.Close()
        End If
    End Sub
    Public Function CreateSite() As Boolean
        ' Port is not part of this blank check, so an empty port is saved as an empty fifth line.
        If String.IsNullOrWhiteSpace(nametxt.Text) Or String.IsNullOrWhiteSpace(host.Text) Or String.IsNullOrWhiteSpace(uname.Text) Or String.IsNullOrWhiteSpace(pass.Text) Then
            MsgBox("You cannot leave anything blank!")
            Return False
        Else

            Try
                ' A folder with the same name means the site is being replaced, so the user must
                ' confirm. Either way, info.txt is then written into that folder.
                If Directory.Exists(MainForm.FTPDirPath & "\" & nametxt.Text) Then
                    Dim r = MsgBox("Information for this FTP site already exists and will be overwritten! Proceed?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If r = MsgBoxResult.No Then
                        Return False
                    End If
                Else
                    Directory.CreateDirectory(MainForm.FTPDirPath & "\" & nametxt.Text)
                End If

                Dim path As String = MainForm.FTPDirPath & "\" & nametxt.Text & "\info.txt"

                ' The five lines are name, host, user name, password and port, in that order.
                ' FTPPanel reads them back by index 0 to 4.
                File.WriteAllText(path, nametxt.Text & Environment.NewLine & host.Text & Environment.NewLine & uname.Text & Environment.NewLine & pass.Text & Environment.NewLine & port.Text)
                MainForm.NotifyUser("The FTP Site """ & nametxt.Text & """ was created successfully!", My.Resources.FTP, Nothing, "")
            Catch ex As Exception
                ' Any failure from the directory or file calls is shown in full, and False keeps
                ' the dialog open.
                MsgBox("FTP Site creation failed due to this error: " & vbNewLine & vbNewLine & ex.ToString)
                Return False
            End Try
            Return True
        End If

    End Function
End Class
