' Shows a two-pane file manager: a local folder on one side and a directory on an FTP server on
' the other, with a log list underneath. Every remote action sends an FtpWebRequest that uses the
' credentials in myftp and builds its URL from lastftpdir. Most remote actions then call
' GetFTPItems to refresh the right pane. GetLocalFilesFolders and GetFTPItems are the only methods
' that set lastfiledir and lastftpdir, so one of them must run before any upload, delete or
' download. Whether an entry is a file or a folder is decided only by whether its name contains a
' ".".
Imports System.IO
Imports System.Net

Public Class FileTransfer
    ''' <summary>
    ''' Connection details for one server. The port is kept as text because it is joined directly
    ''' into the "host:port" URL.
    ''' </summary>
    Public Structure FTPLoginInfo
        Dim name As String
        Dim username As String
        Dim password As String
        Dim host As String
        Dim port As String
        Dim useport As Boolean
    End Structure
    ''' <summary>
    ''' Set once by the constructor and read for the credentials of every request.
    ''' </summary>
    Public myftp As FTPLoginInfo
    Public mywsname As String
    ''' <summary>
    ''' Selecting the last item scrolls the list to the newest message. GetFTPItems passes an empty
    ''' string to leave a blank line between listings.
    ''' </summary>
    Public Sub WriteToConsole(ByVal msg As String)
        consolelb.Items.Add(msg)
        consolelb.SelectedIndex = consolelb.Items.Count - 1
    End Sub
    ''' <summary>
    ''' Both sides are listed first, the server on its saved port. If the server root has an entry
    ''' found by the name public_html, the dialog opens it, since ListView.FindItemWithText
    ''' matches on the start of the text.
    ''' </summary>
    Private Sub FileTransfer_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        GetLocalFilesFolders(MainForm.MainDirPath)
        GetFTPItems(myftp.host & ":" & myftp.port)
        If Not ftpfiles.FindItemWithText("public_html") Is Nothing Then
            GetFTPItems(myftp.host & ":" & myftp.port + "/public_html")
        End If
    End Sub

    ''' <summary>
    ''' The left pane gets half the width and the right pane gets the rest, so together they always
    ''' fill the form. For example, 951 / 2 = 475.5 rounds to 476, leaving 475. Each list keeps one
    ''' column, 25 pixels narrower than the list. It runs at Load too, once the form is scaled to its
    ''' font.
    ''' </summary>
    Private Sub FileTransfer_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged, Me.Load
        localpanel.Width = Me.ClientSize.Width / 2
        ftppanel.Width = Me.ClientSize.Width - localpanel.Width
        ftpfiles.Columns(0).Width = ftpfiles.Width - 25
        localfileview.Columns(0).Width = localfileview.Width - 25
    End Sub

    ''' <summary>
    ''' myftp is assigned here, before Shown fires, so the first listing already has credentials.
    ''' </summary>
    Public Sub New(ftp As FTPLoginInfo)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        myftp = ftp
        Me.Text = "FTP Connect: " & myftp.host
    End Sub
    Public lastftpdir As String
    ''' <summary>
    ''' Holds the current local directory. It is set only after both loops in GetLocalFilesFolders
    ''' finish, so a directory that throws while listing leaves it unchanged.
    ''' </summary>
    Public lastfiledir As String

    Public Sub GetLocalFilesFolders(dir As String)
        ' Pumps window messages for about 100 ms so the form can repaint before the blocking
        ' directory calls.
        Dim watch As Stopwatch = Stopwatch.StartNew

        While watch.ElapsedMilliseconds < 100
            Application.DoEvents()
        End While
        localfileview.Items.Clear()
        ' Icons are keyed by the extension without its dot plus ".png", so "notes.txt" uses
        ' "txt.png". An icon is extracted only the first time an extension is seen, and every
        ' later file with that extension reuses it.
        For o = 0 To Directory.GetFiles(dir).Length - 1
            If ImageList1.Images.Item(Path.GetExtension(Directory.GetFiles(dir)(o)).Replace(".", "") & ".png") Is Nothing Then
                ImageList1.Images.Add(Path.GetExtension(Directory.GetFiles(dir)(o)).Replace(".", "") & ".png", System.Drawing.Icon.ExtractAssociatedIcon(Directory.GetFiles(dir)(o)))
            End If
            localfileview.Items.Add(Path.GetFileName(Directory.GetFiles(dir)(o)), Path.GetExtension(Directory.GetFiles(dir)(o)).Replace(".", "") & ".png")
        Next
        ' Folders are added after all files. Each one shows the text after its last separator, so
        ' "C:\Sites\blog" appears as "blog".
        For o = 0 To Directory.GetDirectories(dir).Length - 1
            localfileview.Items.Add(Directory.GetDirectories(dir)(o).Substring(Directory.GetDirectories(dir)(o).LastIndexOfAny({"\"c, "/"c}) + 1), "folder.png")
        Next
        lastfiledir = dir
        ' This drops the last path segment and hides the up arrow once no "\" or "/" remains.
        ' "C:\Sites\a" leaves "C:\Sites", so the arrow shows. "C:\Sites" leaves "C:", so it hides.
        If dir.Replace(dir.Substring(dir.LastIndexOfAny({"\"c, "/"c})), "").IndexOfAny({"\"c, "/"c}) < 0 Then
            fileup.Visible = False
        Else
            fileup.Visible = True
        End If
        ' For a dir of MainForm.MainDirPath & "\blog" that contains this text, the label reads "My
        ' CodeLab Websites\blog". Any other path is shown in full.
        If lastfiledir.Contains("My CodeLab Websites") Then
            fileloc.Text = "My CodeLab Websites" & lastfiledir.Replace(MainForm.MainDirPath, "")
        Else
            fileloc.Text = lastfiledir
        End If
    End Sub

    Private Sub FileTransfer_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        WriteToConsole("Welcome to the FTP file center!")
    End Sub

    Public Sub DeleteFTPFile(fileurl As String)
        Dim dialog As MsgBoxResult = MsgBox("Do you really want to delete " & fileurl.Substring(fileurl.LastIndexOf("/") + 1) & " and all its contents? (Cannot be undone)", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If dialog = MsgBoxResult.No Then
            Exit Sub
        End If
        WriteToConsole("Sending delete request...")
        Try
            Dim request As FtpWebRequest = WebRequest.Create(fileurl)
            request.Credentials = New NetworkCredential(myftp.username, myftp.password)
            request.Method = WebRequestMethods.Ftp.DeleteFile
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                WriteToConsole(fileurl.Substring(fileurl.LastIndexOf("/") + 1) & " successfully deleted!")
            End Using
        Catch ex As Exception
            WriteToConsole(fileurl.Substring(fileurl.LastIndexOf("/") + 1) & " could not be deleted: " & ex.Message)
        End Try
        GetFTPItems(lastftpdir)
    End Sub

    ''' <summary>
    ''' Works the same way as DeleteFTPFile but sends RemoveDirectory. A refusal from the server
    ''' arrives as an exception, which is logged instead of thrown.
    ''' </summary>
    Public Sub DeleteFTPFolder(folderurl As String)
        Dim dialog As MsgBoxResult = MsgBox("Do you really want to delete " & folderurl.Substring(folderurl.LastIndexOf("/") + 1) & " and all its contents? (Cannot be undone)", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If dialog = MsgBoxResult.No Then
            Exit Sub
        End If
        WriteToConsole("Sending delete request...")
        Try
            Dim request As FtpWebRequest = WebRequest.Create(folderurl)
            request.Credentials = New NetworkCredential(myftp.username, myftp.password)
            request.Method = WebRequestMethods.Ftp.RemoveDirectory
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                WriteToConsole(folderurl.Substring(folderurl.LastIndexOf("/") + 1) & " successfully deleted!")
            End Using
        Catch ex As Exception
            WriteToConsole(folderurl.Substring(folderurl.LastIndexOf("/") + 1) & " could not be deleted: " & ex.Message)
        End Try
        GetFTPItems(lastftpdir)
    End Sub

    Public Sub DownloadFTPFile(fileurl As String)
        Dim save As New SaveFileDialog
        ' The save filter offers only the remote file's extension. For example, "index.html" gives
        ' "(*.html)|*.html".
        save.Filter = "(*" & Path.GetExtension(fileurl) & ")|*" & Path.GetExtension(fileurl)
        save.InitialDirectory = MainForm.MainDirPath
        Dim newFile As String = ""
        ' Cancelling the dialog sends no request and does not refresh the listing.
        If save.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            newFile = save.FileName
            WriteToConsole("Sending download request...")
            Try
                Dim request As FtpWebRequest = DirectCast(WebRequest.Create(fileurl), FtpWebRequest)
                request.Credentials = New NetworkCredential(myftp.username, myftp.password)
                request.Method = WebRequestMethods.Ftp.DownloadFile

                Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                    Using responseStream As Stream = response.GetResponseStream()
                        ' The local file is created only after GetResponse succeeds, so a refused
                        ' request leaves no file behind. A failure during the copy leaves whatever
                        ' was already written.
                        Using fs As FileStream = File.Create(newFile)
                            Dim buffer As Byte() = New Byte(2048 - 1) {}
                            Dim read As Integer = responseStream.Read(buffer, 0, buffer.Length)
                            ' Copies in 2048-byte chunks until Read returns 0, which marks the end
                            ' of the remote stream.
                            While read > 0
                                fs.Write(buffer, 0, read)
                                read = responseStream.Read(buffer, 0, buffer.Length)
                            End While
                            WriteToConsole(fileurl.Substring(fileurl.LastIndexOf("/") + 1) & " downloaded successfully to " & Path.GetDirectoryName(save.FileName))
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                WriteToConsole("File download failed: " & ex.Message)
                ' On failure, a refused request among them, this returns without refreshing, and
                ' the Using blocks have closed the response and the file.
                Return
            End Try
            GetFTPItems(lastftpdir)
        End If
    End Sub

    Public Sub GetFTPItems(url As String)
        WriteToConsole("Retrieving files from " & url)
        Dim watch As Stopwatch = Stopwatch.StartNew

        While watch.ElapsedMilliseconds < 100
            Application.DoEvents()
        End While
        ' The pane is cleared before the request is sent, so a failed listing leaves it empty.
        ftpfiles.Items.Clear()
        If Not url.StartsWith("ftp://") Then url = "ftp://" & url
        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(url), FtpWebRequest)
        lastftpdir = url
        ' ListDirectory returns bare names with no type information. That is why the file/folder
        ' split below relies on the dot in each name.
        request.Method = WebRequestMethods.Ftp.ListDirectory
        ' The request gives up after 10000 ms, and the timeout is then logged as a failed listing.
        request.Timeout = 10000
        request.Credentials = New NetworkCredential(myftp.username, myftp.password)
        Try
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                WriteToConsole("Response recieved from " & url)

                Using reader As New StreamReader(response.GetResponseStream())
                    While Not reader.EndOfStream
                        Dim line As String = reader.ReadLine()

                        If Not String.IsNullOrWhiteSpace(line) And line <> "." And line <> ".." Then
                            If line.Contains(".") Then
                                ' It is a FILE
                                If ImageList1.Images.Item(Path.GetExtension(line).Replace(".", "") & ".png") Is Nothing Then
                                    ftpfiles.Items.Add(line, "file.png")
                                Else
                                    ftpfiles.Items.Add(line, Path.GetExtension(line).Replace(".", "") & ".png")
                                End If
                            Else
                                ftpfiles.Items.Add(line, "folder.png")
                            End If
                        End If
                    End While
                End Using
            End Using
            WriteToConsole("File listing successful!")
        Catch ex As Exception
            WriteToConsole("File listing failed: " & ex.Message)
        End Try
        WriteToConsole("")
        ' The location label shows the directory without its scheme, for example
        ' "host:21/public_html".
        ftploc.Text = lastftpdir.Replace("ftp://", "")
    End Sub

    Private Sub UploadFileToFTP()
        ' With nothing selected, this check is skipped. The Item(0) access below then throws
        ' inside the Try, so the failure is logged and the listing is refreshed.
        If localfileview.SelectedItems.Count > 0 Then
            If Not localfileview.SelectedItems.Item(0).Text.Contains(".") Then
                MsgBox("Please select a local file for uploading!")
                Exit Sub
            End If
        End If

        Dim selectedFile As String = ""
        Try
            ' Uploading is refused when the current remote listing already has an entry with
            ' exactly the same text, whether that entry is a file or a folder.
            If Not ftpfiles.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = localfileview.SelectedItems.Item(0).Text) Then
                selectedFile = lastfiledir & "\" & localfileview.SelectedItems.Item(0).Text
            Else
                MsgBox("There is already a file named " & localfileview.SelectedItems.Item(0).Text)
                Exit Sub
            End If

            WriteToConsole("Sending upload request...")
            If String.IsNullOrWhiteSpace(selectedFile) Then
                Return
            End If
            Dim fileContents As Byte()
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create(lastftpdir & "/" & selectedFile.Substring(selectedFile.LastIndexOf("\") + 1)), FtpWebRequest)
            request.Credentials = New NetworkCredential(myftp.username, myftp.password)
            request.KeepAlive = True
            request.UseBinary = True
            request.Method = WebRequestMethods.Ftp.UploadFile

            Using sourceStream As FileStream = File.OpenRead(selectedFile)
                ' The whole file is read into memory before sending. For an empty file, Length - 1
                ' is -1, which gives a zero-length array.
                fileContents = New Byte(sourceStream.Length - 1) {}
                sourceStream.Read(fileContents, 0, fileContents.Length)
            End Using

            ' The bytes go over the data connection opened by GetRequestStream. No response is
            ' read afterwards; the success message is written once the stream is closed.
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(fileContents, 0, fileContents.Length)
            End Using
            WriteToConsole(selectedFile.Substring(selectedFile.LastIndexOf("\") + 1) & " uploaded successfully to " & lastftpdir & "!")
        Catch ex As Exception
            WriteToConsole("File upload failed: " & ex.Message)
        End Try
        GetFTPItems(lastftpdir)
    End Sub
    Public Sub NewFTPFolder(name As String)
        ' The request is created before the Try, so a URL that Create rejects throws to the caller
        ' instead of being logged.
        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(lastftpdir & "/" & name), FtpWebRequest)
        request.Credentials = New NetworkCredential(myftp.username, myftp.password)
        request.Method = WebRequestMethods.Ftp.MakeDirectory
        WriteToConsole("Sending create folder request...")
        Try
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                WriteToConsole("The folder " & name & " was created successfully!")
            End Using
        Catch ex As Exception
            WriteToConsole("Could not create folder: " & ex.Message)
        End Try
        GetFTPItems(lastftpdir)
    End Sub
    Private Sub localfileview_DoubleClick(sender As System.Object, e As System.EventArgs) Handles localfileview.DoubleClick
        Try
            ' Only names without a "." are opened as folders, so double-clicking a file does
            ' nothing. An empty selection throws on Item(0), and the empty Catch swallows it.
            If Not localfileview.SelectedItems.Item(0).Text.Contains(".") Then
                GetLocalFilesFolders(lastfiledir & "\" & localfileview.SelectedItems.Item(0).Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ftpfiles_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ftpfiles.DoubleClick
        Try
            ' Works the same way as the local double-click, except the folder name is appended to
            ' lastftpdir with "/".
            If Not ftpfiles.SelectedItems.Item(0).Text.Contains(".") Then
                GetFTPItems(lastftpdir & "/" & ftpfiles.SelectedItems.Item(0).Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This goes to the parent by cutting at the last "\" or "/". An exception is ignored and leaves the
    ''' view unchanged.
    ''' </summary>
    Private Sub fileup_Click(sender As System.Object, e As System.EventArgs) Handles fileup.Click
        Try
            GetLocalFilesFolders(lastfiledir.Substring(0, lastfiledir.LastIndexOfAny({"\"c, "/"c})))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ftpup_Click(sender As System.Object, e As System.EventArgs) Handles ftpup.Click
        If lastftpdir.Replace("ftp://", "").Contains("/") Then
            GetFTPItems(lastftpdir.Substring(0, lastftpdir.LastIndexOf("/")))
        End If
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        UploadFileToFTP()
    End Sub

    Private Sub ExButton6_Click(sender As System.Object, e As System.EventArgs) Handles ExButton6.Click
        If ftpfiles.SelectedItems.Count > 0 Then
            ' As everywhere else in the form, a name containing "." is deleted as a file and any
            ' other name is removed as a directory.
            If ftpfiles.SelectedItems.Item(0).Text.Contains(".") Then
                'file
                DeleteFTPFile(lastftpdir & "/" & ftpfiles.SelectedItems.Item(0).Text)
            Else
                'folder
                DeleteFTPFolder(lastftpdir & "/" & ftpfiles.SelectedItems.Item(0).Text)
            End If
        Else
            MsgBox("Please select an FTP file to delete!")
            Exit Sub
        End If
    End Sub

    Private Sub ExButton5_Click(sender As System.Object, e As System.EventArgs) Handles ExButton5.Click
        If ftpfiles.SelectedItems.Count > 0 Then
            ' Both an empty selection and a selected folder give the same message, so
            ' DownloadFTPFile only ever receives a name that contains a dot.
            If Not ftpfiles.SelectedItems.Item(0).Text.Contains(".") Then
                MsgBox("Please select an FTP file to download!")
                Exit Sub
            End If
        Else
            MsgBox("Please select an FTP file to download!")
            Exit Sub
        End If
        DownloadFTPFile(lastftpdir & "/" & ftpfiles.SelectedItems.Item(0).Text)
    End Sub

    Private Sub ExButton4_Click(sender As System.Object, e As System.EventArgs) Handles ExButton4.Click
        ' InputBox returns an empty string on Cancel, so cancelling and leaving the name blank
        ' both do nothing.
        Dim foldername As String = InputBox("What do you want to name this folder?", "CodeLab")
        If Not String.IsNullOrWhiteSpace(foldername) Then
            ' The name is compared against every entry in the current remote listing, files
            ' included.
            If ftpfiles.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = foldername) Then
                MsgBox("There is already a folder named " & foldername & "! Please try again!")
                Exit Sub
            End If
            NewFTPFolder(foldername)
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        ' Brings the local pane back to MainForm.MainDirPath, the same folder it shows when the
        ' form opens.
        GetLocalFilesFolders(MainForm.MainDirPath)
    End Sub
End Class
