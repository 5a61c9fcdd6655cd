''' <summary>
''' A form that builds an app package from a name (TextBox1), a URL (TextBox2) and a picture. Saving
''' writes info.txt and image.png into a folder named after the app under Path, then zips those two
''' files to a folder the user picks. ExButton3 reads such a folder back into the same fields, so
''' the save and load steps share one folder layout.
''' </summary>
Public Class AppCreateForm
    ''' <summary>
    ''' Root folder for every app, under the user's documents. Each save and load path appends the
    ''' app name to it.
    ''' </summary>
    Dim Path As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\My MelvaTra Apps"

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click, ExButton1.Click
        Dim o As New OpenFileDialog
        o.Multiselect = False
        ' Entries alternate display text and pattern, giving four choices. Multiselect is off, so
        ' only one picture is taken.
        o.Filter = "JPEG |*.jpeg;*.jpg|GIF |*.gif|PNG |*.png|Bitmap |*.bmp"
        o.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        ' Any result other than Cancel replaces the current picture.
        If o.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Me.PictureBox1.Image = Functions.ImageFromFile(o.FileName)
        End If
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        ' The name is checked before the URL, so a form with both empty reports only the missing
        ' name.
        If String.IsNullOrWhiteSpace(Me.TextBox1.Text) Then
            MsgBox("You can't have an nameless app! Please enter one!")
            Return
        ElseIf String.IsNullOrWhiteSpace(Me.TextBox2.Text) Then
            MsgBox("Please enter a URL for this app! (i.e. http://www.google.com)")
            Return
        End If
        ' An existing folder with the same app name is reused, and its info.txt is replaced. A
        ' folder or file that can't be written stops here, with the message.
        Try
            If Not System.IO.Directory.Exists(Path & "\" & Me.TextBox1.Text) Then
                System.IO.Directory.CreateDirectory(Path & "\" & Me.TextBox1.Text)
            End If
            IO.File.WriteAllText(Path & "\" & Me.TextBox1.Text & "\info.txt", Me.TextBox2.Text)
            ' The picture library opens the file itself, so the path takes this system's separator.
            Me.PictureBox1.Image.Save((Path & "\" & Me.TextBox1.Text & "\image.png").Replace("\", IO.Path.DirectorySeparatorChar))
        Catch ex As Exception
            MsgBox("The app could not save!")
            Return
        End Try
        ' The zip entries are read back from the files just written, so the zip holds the same
        ' bytes as the app folder. If the folder dialog is cancelled, no zip is made, but the app
        ' folder stays saved.
        Using z As New Ionic.Zip.ZipFile()
            z.AddEntry("info.txt", System.IO.File.ReadAllBytes(Path & "\" & Me.TextBox1.Text & "\info.txt"))
            z.AddEntry("image.png", System.IO.File.ReadAllBytes(Path & "\" & Me.TextBox1.Text & "\image.png"))
            Dim o As New FolderBrowserDialog
            o.ShowNewFolderButton = True
            o.Description = "Select a path to save the zip file!"
            If o.ShowDialog() <> DialogResult.Cancel Then
                ' The zip is named after the app. For example, app "Tickets" gives "Tickets.zip"
                ' in the chosen folder.
                z.Save(o.SelectedPath & "\" & Me.TextBox1.Text & ".zip")
                MsgBox("App saved succesfully!")
            End If
        End Using
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        Using p As New Pen(Brushes.Silver, 2)
            ' The line sits 2 pixels above the panel's bottom edge and spans the form's width.
            e.Graphics.DrawLine(p, 0, Me.Panel1.Height - 2, Me.Width, Me.Panel1.Height - 2)
        End Using
    End Sub

    Private Sub AppCreateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not IO.Directory.Exists(Path) Then
            IO.Directory.CreateDirectory(Path)
        End If
    End Sub

    Private Sub ExButton3_Click(sender As Object, e As EventArgs) Handles ExButton3.Click
        Dim o As New FolderBrowserDialog
        o.RootFolder = Environment.SpecialFolder.Personal
        o.Description = "Look in the folder called ""My MelvaTra Apps"" in your documents folder."
        If o.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' The folder's own name becomes the app name, because each app is stored in a folder
            ' named after it. For example, "...\My MelvaTra Apps\Tickets" gives "Tickets".
            TextBox1.Text = o.SelectedPath.Substring(o.SelectedPath.LastIndexOfAny({"\"c, "/"c}) + 1)
            ' Each file is optional. If one is missing, its field keeps its current value.
            If IO.File.Exists(o.SelectedPath & "\info.txt") Then
                TextBox2.Text = IO.File.ReadAllText(o.SelectedPath & "\info.txt")
            End If
            If IO.File.Exists(o.SelectedPath & "\image.png") Then
                PictureBox1.Image = Functions.ImageFromFile(o.SelectedPath & "\image.png")
            End If
        End If
    End Sub
End Class
