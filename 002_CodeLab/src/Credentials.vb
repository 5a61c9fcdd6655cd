' Collects an email address and password and stores them in user settings, with the password
' encrypted for the current Windows user. It then emails the file at filepath as an attachment,
' through an SMTP host picked from the address's domain. Load fills the boxes back in from
' settings, and the send button checks that both are filled before WriteMessage runs. Settings are
' saved before the address is parsed or the domain matched, so what was typed is kept even when
' the send fails.
Imports System.Net.Mail
Imports System.Security.Cryptography

Public Class Credentials
    Public filepath As String
    ''' <summary>
    ''' Shown for an address that can't be written or whose provider isn't supported.
    ''' </summary>
    Private Const InvalidAddress As String = "Invalid email address. Please enter one with an address of Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter."
    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        If String.IsNullOrWhiteSpace(uname.Text) Or String.IsNullOrWhiteSpace(pass.Text) Then
            MsgBox("You must fill in all the boxes!")
            Exit Sub
        Else
            WriteMessage()
        End If
    End Sub
    Public Sub New(ByVal fpath As String)

        ' This call is required by the designer.
        InitializeComponent()
        filepath = fpath
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub WriteMessage()
        My.Settings.EmailAddress = uname.Text
        My.Settings.Password = ProtectPassword(pass.Text)
        My.Settings.Save()
        Dim EmailUser As Array = My.Settings.EmailAddress.Split("@")

        Dim emailProvider As String = EmailUser(EmailUser.Length - 1)

        ' The message and the client are disposed on every way out, which closes the attached
        ' file.
        Using mailMessage As New MailMessage
            Try
                ' MailAddress throws FormatException for text it cannot parse as an address, which
                ' ends the method before the attachment is opened.
                mailMessage.From = New MailAddress(uname.Text)
            Catch ex As FormatException
                MsgBox(InvalidAddress, MsgBoxStyle.OkOnly, "Email failure")
                Exit Sub
            End Try
            mailMessage.To.Add("store.submissions@mailbox.example")
            mailMessage.Subject = "Web Store Submission"
            mailMessage.Body = "From: " + uname.Text


            Dim attachment As System.Net.Mail.Attachment
            attachment = New System.Net.Mail.Attachment(filepath)
            mailMessage.Attachments.Add(attachment)

            ' Port 587 is only a starting value: every matched domain sets its own port, and
            ' unmatched domains exit before sending.
            Using smtp As New SmtpClient With {
                .Port = 587
            }


                Select Case emailProvider.ToLower
                    Case "gmail.com"
                        smtp.Host = "smtp.gmail.com"
                        smtp.Port = 25
                    Case "yahoo.com"
                        smtp.Host = "smtp.mail.yahoo.com"
                        smtp.Port = 587
                    Case "hotmail.com"
                        smtp.Host = "smtp.live.com"
                        smtp.Port = 587
                    Case "live.com"
                        smtp.Host = "smtp.live.com"
                        smtp.Port = 587
                    Case "outlook.com"
                        smtp.Host = "smtp.live.com"
                        smtp.Port = 587
                    ' This domain is recognized but always refused; the host and port are set,
                    ' then the method exits without sending.
                    Case "aol.com"
                        smtp.Host = "smtp.aol.com"
                        smtp.Port = 465
                        MsgBox("Sorry! AOL is giving us errors. Please try an account supported by Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter.", MsgBoxStyle.OkOnly, "Email failure")
                        Exit Sub
                    Case "charter.net"
                        smtp.Host = "smtp.charter.net"
                        smtp.Port = 25
                    Case "comcast.net"
                        smtp.Host = "smtp.comcast.net"
                        smtp.Port = 587
                    Case Else
                        MsgBox(InvalidAddress, MsgBoxStyle.OkOnly, "Email failure")
                        Exit Sub
                End Select

                smtp.UseDefaultCredentials = False
                ' The password is taken from the box as typed, not from the encrypted setting.
                smtp.Credentials = New System.Net.NetworkCredential(My.Settings.EmailAddress, pass.Text)
                smtp.EnableSsl = True
                Try
                    ' Timeout is in milliseconds, so a send taking longer than 10 seconds lands in
                    ' the Catch, which leaves the form open for another try.
                    smtp.Timeout = 10000
                    smtp.Send(mailMessage)
                    MainForm.NotifyUser("Your extension has been submitted successfully!", My.Resources.puzzle, Nothing, "")
                    Me.Close()
                Catch ex As Exception
                    MsgBox("Send failure: " + ex.Message)
                End Try
            End Using
        End Using
    End Sub

    Private Sub Credentials_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        uname.Text = My.Settings.EmailAddress
        pass.Text = UnprotectPassword(My.Settings.Password)
    End Sub

    ''' <summary>
    ''' Encrypts with DPAPI for the current user and returns Base64 so the result fits a string
    ''' setting; null or empty input comes back as is.
    ''' </summary>
    Private Shared Function ProtectPassword(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Dim data As Byte() = ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(value), Nothing, DataProtectionScope.CurrentUser)
        Return Convert.ToBase64String(data)
    End Function

    ''' <summary>
    ''' Returns the input unchanged when it is not Base64 or this user cannot decrypt it, for
    ''' example a password saved as plain text or one encrypted under another account.
    ''' </summary>
    Private Shared Function UnprotectPassword(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Try
            Dim data As Byte() = ProtectedData.Unprotect(Convert.FromBase64String(value), Nothing, DataProtectionScope.CurrentUser)
            Return System.Text.Encoding.UTF8.GetString(data)
        Catch ex As FormatException
            Return value
        Catch ex As CryptographicException
            Return value
        End Try
    End Function
End Class
