Imports AppCreator

''' <summary>
''' xUnit creates a new instance for each test, so every test gets a fresh form, Dialogs and name,
''' and Dispose runs after each one.
''' </summary>
Public Class AppCreatorTests
    Implements IDisposable

    Private ReadOnly form As New AppCreateForm
    Private ReadOnly dialogs As New Dialogs
    Private ReadOnly apps As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/My MelvaTra Apps"
    ''' <summary>
    ''' Eight hex digits from a new GUID, so runs do not clash with folders left by earlier runs.
    ''' </summary>
    Private ReadOnly name As String = "App" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New()
        ' Showing the form makes its buttons selectable. PerformClick does nothing on a control
        ' that cannot be selected.
        form.Show()
    End Sub

    ''' <summary>
    ''' An 8×8 picture with one coloured pixel at (3,3), saved as lossless PNG so that the exact
    ''' colour can be checked after it travels through the app.
    ''' </summary>
    Private Function SavedPicture(color As Color) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name & ".png")
        Using b As New Bitmap(8, 8)
            b.SetPixel(3, 3, color)
            b.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub CreateMyAppSavesTheFolderAndTheZip()
        ' A separate folder beside "My MelvaTra Apps" for the zip, created if it is missing.
        Dim zipdir As String = Directory.CreateDirectory(IO.Path.Combine(apps, "..", name & "-zips")).FullName
        ' Each dialog answer is set up before the click that needs it: the picture before
        ' ExButton1, and the zip folder before ExButton2.
        dialogs.ChooseFile(SavedPicture(Color.Red))
        form.ExButton1.PerformClick()
        form.TextBox1.Text = name
        form.TextBox2.Text = "http://example.com/"
        dialogs.ChooseFolder(zipdir)
        form.ExButton2.PerformClick()

        ' info.txt holds exactly the URL, with nothing added.
        Assert.Equal("http://example.com/", File.ReadAllText(IO.Path.Combine(apps, name, "info.txt")))
        Using saved As New Bitmap(IO.Path.Combine(apps, name, "image.png"))
            Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(3, 3).ToArgb())
        End Using
        Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(IO.Path.Combine(zipdir, name & ".zip"))
            ' The zip holds just the two files. Sorting the names makes the check independent of
            ' entry order.
            Assert.Equal({"image.png", "info.txt"}, zip.EntryFileNames.OrderBy(Function(n) n).ToArray())
        End Using
        ' The message text must match the form's exactly, spelling included.
        Assert.Equal({"App saved succesfully!"}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub AJpegPictureIsListedAndCanBeChosen()
        ' CreateDirectory returns the Pictures folder, creating it when it is missing.
        Dim pictures As String = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)).FullName
        Using b As New Bitmap(8, 8)
            b.Save(IO.Path.Combine(pictures, name & ".jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        dialogs.Answer(Sub(f)
                           ' The answer works the dialog's own controls: it selects the .jpg in
                           ' the first ListView and clicks Open.
                           Dialogs.All(Of ListView)(f).First().Items.Cast(Of ListViewItem).Single(Function(i) i.Text = name & ".jpg").Selected = True
                           Dialogs.FindButton(f, "Open").PerformClick()
                       End Sub)
        form.ExButton1.PerformClick()
        ' An 8×8 image shows that the JPEG itself was loaded.
        Assert.Equal(New Size(8, 8), form.PictureBox1.Image.Size)
    End Sub

    <Fact>
    Public Sub AnAppThatCannotBeSavedStopsAtTheMessage()
        ' A name too long for a folder here, or one with a "?" on Windows.
        form.TextBox1.Text = New String("x"c, 300)
        form.TextBox2.Text = "http://example.com/"
        form.ExButton2.PerformClick()
        ' Saving must stop at this single message, with no success message after it.
        Assert.Equal({"The app could not save!"}, dialogs.Messages)
    End Sub

    <Theory>
    <InlineData("", "http://example.com/", "You can't have an nameless app! Please enter one!")>
    <InlineData("Blank url", " ", "Please enter a URL for this app! (i.e. http://www.google.com)")>
    Public Sub BlankNameOrUrlIsRefusedAndNothingIsWritten(appname As String, url As String, message As String)
        form.TextBox1.Text = appname
        form.TextBox2.Text = url
        form.ExButton2.PerformClick()
        Assert.Equal({message}, dialogs.Messages)
        ' Both cases check the "Blank url" folder. In the second case the URL is a single space,
        ' so a URL made only of white space must count as blank.
        Assert.False(Directory.Exists(IO.Path.Combine(apps, "Blank url")))
    End Sub

    <Fact>
    Public Sub OpenAPreviousAppFillsNameUrlAndPictureAndSavesItAgain()
        Dim folder As String = Directory.CreateDirectory(IO.Path.Combine(apps, name)).FullName
        File.WriteAllText(IO.Path.Combine(folder, "info.txt"), "http://previous.example/")
        File.Copy(SavedPicture(Color.Blue), IO.Path.Combine(folder, "image.png"))
        dialogs.ChooseFolder(folder)
        ' ExButton3 opens an app folder, which must fill the name from the folder's name, the URL
        ' from info.txt and the picture from image.png.
        form.ExButton3.PerformClick()

        Assert.Equal(name, form.TextBox1.Text)
        Assert.Equal("http://previous.example/", form.TextBox2.Text)
        Assert.Equal(Color.Blue.ToArgb(), DirectCast(form.PictureBox1.Image, Bitmap).GetPixel(3, 3).ToArgb())
        ' The picture is held in memory, so saving the app writes over the file it came from.
        dialogs.ChooseFolder(folder)
        form.ExButton2.PerformClick()
        ' Saving into the same folder leaves the zip there.
        Assert.True(File.Exists(IO.Path.Combine(folder, name & ".zip")))
    End Sub

    ''' <summary>
    ''' The dialogs are disposed before the form. The test then fails if Pending is not zero or if
    ''' any message starts with "failed: " or "unanswered: ".
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
        form.Dispose()
        Assert.Equal(0, dialogs.Pending)
        Assert.DoesNotContain(dialogs.Messages, Function(m) m.StartsWith("failed: ") OrElse m.StartsWith("unanswered: "))
    End Sub
End Class
