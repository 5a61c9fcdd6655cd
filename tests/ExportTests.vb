Imports CodeLab

''' <summary>
''' Tests of exporting an extension to the extensions folder and to the web store. Each test builds
''' a popup extension first, and no test installs or starts the extension program itself.
''' </summary>
Public Class ExportTests
    Inherits CodeLabTest

    ''' <summary>
    ''' The export looks for this folder under the user profile. Its parent, the config folder, is
    ''' what the export takes as the sign that the program is installed.
    ''' </summary>
    Private ReadOnly extensions As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/AppData/Local/MelvaTra_Config/extensions"

    Private Sub NewExtension()
        ' The InputBox takes the name, and "Popup" is clicked on the type window that follows, so
        ' the site gets popup.html and info.txt.
        dialogs.Type(name).Click("Popup")
        main.MelvaTraExtensionToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ToMelvaTraExtractsTheExtensionIntoItsFolder()
        ' The folder is made so that the export goes ahead. Because Notice treats index 0 as the
        ' newest, the expected list means the extraction notice came first and the failed launch
        ' followed.
        Directory.CreateDirectory(extensions)
        NewExtension()
        main.ToMelvaTraToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(extensions & "/" & name & "/popup.html"))
        Assert.True(File.Exists(extensions & "/" & name & "/info.txt"))
        Assert.Equal({"MelvaTra could not be opened! Check that it is installed on your computer!", "The extension was extracted successfully!"},
                     main.MyNotifications.Select(Function(n) n.Label1.Text))
    End Sub

    <Fact>
    Public Sub WithoutMelvaTraTheExportStopsAfterItsMessage()
        Dim config As String = Path.GetDirectoryName(extensions)
        ' Removing the whole config folder must stop the export at a single message box, with no
        ' notification left behind.
        If Directory.Exists(config) Then Directory.Delete(config, True)
        NewExtension()
        main.ToMelvaTraToolStripMenuItem.PerformClick()
        Assert.Equal({"MelvaTra is not installed!"}, dialogs.Messages)
        Assert.Empty(main.MyNotifications)
    End Sub

    <Theory>
    <InlineData("Yes", False)>
    <InlineData("No", True)>
    Public Sub AnInstalledExtensionIsReplacedOnlyAfterTheQuestion(answer As String, kept As Boolean)
        NewExtension()
        ' An installed extension of the same name is faked with old.txt. "Yes" replaces the
        ' folder, so old.txt goes and popup.html appears; "No" leaves the folder as it was.
        Directory.CreateDirectory(extensions & "/" & name)
        File.WriteAllText(extensions & "/" & name & "/old.txt", "")
        dialogs.Click(answer)
        main.ToMelvaTraToolStripMenuItem.PerformClick()
        Assert.Equal(kept, File.Exists(extensions & "/" & name & "/old.txt"))
        Assert.Equal(Not kept, File.Exists(extensions & "/" & name & "/popup.html"))
        Assert.StartsWith("You already have installed an extension by the name " & name, dialogs.Messages.Single())
    End Sub

    ''' <summary>
    ''' Credentials is not shown modally, so it is found in OpenForms rather than answered through
    ''' Dialogs. It is filled in and submitted directly.
    ''' </summary>
    Private Function Login(user As String, password As String) As Credentials
        NewExtension()
        main.towebstoretoolstripitem.PerformClick()
        Dim form As Credentials = Application.OpenForms.OfType(Of Credentials).Single()
        form.uname.Text = user
        form.pass.Text = password
        form.ExButton1.PerformClick()
        Return form
    End Function

    ' A supported provider's mail goes to that provider's server, which is outside: Mono's
    ' SmtpClient takes no pickup folder from the configuration, so no test reaches Send.
    <Fact>
    Public Sub ToTheWebStoreZipsTheExtensionAndKeepsTheLoginProtected()
        Dim form As Credentials = Login(name & "@example.org", "secret")
        ' latestexport.zip is written before the address is checked, so it exists even though this
        ' login is refused.
        Assert.True(File.Exists(Application.StartupPath & "/latestexport.zip"))
        Assert.Equal({"Invalid email address. Please enter one with an address of Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter."}, dialogs.Messages)
        Assert.True(form.Visible)
        ' The address is stored as typed, but the stored password differs from the typed text. A
        ' new Credentials must still show both back.
        Assert.Equal(name & "@example.org", CodeLab.My.MySettings.Default.EmailAddress)
        Assert.NotEqual("secret", CodeLab.My.MySettings.Default.Password)
        Dim again As New Credentials("")
        again.Show()
        Assert.Equal("secret", again.pass.Text)
        Assert.Equal(name & "@example.org", again.uname.Text)
    End Sub

    <Theory>
    <InlineData("me@gmail.com", "", "You must fill in all the boxes!")>
    <InlineData("me.gmail.com", "secret", "Invalid email address. Please enter one with an address of Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter.")>
    <InlineData("me@aol.com", "secret", "Sorry! AOL is giving us errors. Please try an account supported by Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter.")>
    Public Sub TheWebStoreLoginRulesStopBeforeAnyMail(user As String, password As String, message As String)
        ' Each bad input must stop at exactly one message box, before any mail is tried.
        Login(user, password)
        Assert.Equal({message}, dialogs.Messages)
    End Sub
End Class
