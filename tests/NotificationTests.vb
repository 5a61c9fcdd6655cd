Imports CodeLab

Public Class NotificationTests
    Inherits CodeLabTest

    Private Function Texts() As String()
        ' Texts come back in the list's own order, which the test below shows is newest first.
        Return main.MyNotifications.Select(Function(n) n.Label1.Text).ToArray()
    End Function

    Private Sub WaitFor(done As Func(Of Boolean), seconds As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' The loop pumps window messages so that UI timers can fire, checking every 20 ms until
        ' done holds or the time runs out. It returns either way, so the caller makes the
        ' assertion.
        While Not done() AndAlso watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub ANoticeShowsItsTextPictureAndActionButton()
        Dim clicked As Boolean
        Dim picture As New Bitmap(4, 4)
        MainForm.NotifyUser("Saved", picture, Sub() clicked = True, "Open")
        MainForm.NotifyUserWithArgument("Argument", picture, Sub(arg) clicked = CBool(arg), False, "")
        ' The newest notice sits at index 0. That puts "Saved" at index 1, and the argument
        ' notice, given empty button text, at index 0 with its button hidden.
        Dim bar As NotificationBar = main.MyNotifications(1)
        Assert.Same(picture, bar.PictureBox1.Image)
        Assert.Equal("Open", bar.Mainbtn.Text)
        Assert.False(main.MyNotifications(0).Mainbtn.Visible)
        ' The click runs the action with no argument and sets clicked. The argument notice's False
        ' is never passed, because its button is hidden.
        bar.Mainbtn.PerformClick()
        Assert.True(clicked)
        ' given starts out non-null, so the null check proves the action ran and received Nothing.
        Dim given As Object = "none yet"
        MainForm.NotifyUserWithArgument("No argument", picture, Sub(arg) given = arg, Nothing, "Go")
        main.MyNotifications(0).Mainbtn.PerformClick()
        Assert.Null(given)
    End Sub

    <Fact>
    Public Sub AtMostThreeShowAndTheSameTextTwiceShowsOnce()
        ' "two" arrives twice but is shown once, and only the three newest distinct texts remain,
        ' which drops "one".
        For Each text As String In {"one", "two", "two", "three", "four"}
            MainForm.NotifyUser(text, Nothing)
        Next
        Assert.Equal({"four", "three", "two"}, Texts())
    End Sub

    <Fact>
    Public Sub ANoticeClosesByItself()
        MainForm.NotifyUser("Soon gone", Nothing)
        ' The test waits up to 15 seconds for the notice to remove itself, and the assertion below
        ' fails if it has not.
        WaitFor(Function() main.MyNotifications.Count = 0, 15)
        Assert.Empty(Texts())
    End Sub

    <Fact>
    Public Sub AnUnhandledErrorShowsANoticeThatShowsTheError()
        Dim form As MainForm = main
        Dim broken As Boolean
        Dim trap As New Panel
        AddHandler trap.Paint, Sub()
                                   ' The flag makes the handler throw only on its first paint, so
                                   ' the error is raised once and later paints pass.
                                   If broken Then Return
                                   broken = True
                                   Throw New InvalidOperationException("Something broke")
                               End Sub
        form.Controls.Add(trap)
        ' The error comes up as the window loop, here that of the About window, paints the trap.
        dialogs.Answer(Sub(f) DirectCast(f, About).ExButton1.PerformClick(), Function(f) form.MyNotifications.Count > 0)
        main.AboutCodeLabToolStripMenuItem.PerformClick()
        ' The caught error becomes a single notice instead of ending the program.
        Assert.Equal({"Oh no! An error has occured! CodeLab will attempt to continue!"}, Texts())
        Assert.Equal("View error", main.MyNotifications(0).Mainbtn.Text)
        ' Pressing "View error" shows one message that holds the exception's text.
        main.MyNotifications(0).Mainbtn.PerformClick()
        Assert.Contains("Something broke", dialogs.Messages.Single())
        Assert.False(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersion()
        Dim shown As String = Nothing
        dialogs.Answer(Sub(f)
                           Dim about As About = DirectCast(f, About)
                           shown = about.Label1.Text & " " & about.Label2.Text
                           about.ExButton1.PerformClick()
                       End Sub)
        main.AboutCodeLabToolStripMenuItem.PerformClick()
        ' The two labels joined by a space must read as the name followed by "Version" and the
        ' version number.
        Assert.Equal("CodeLab Version " & AppVersion, shown)
    End Sub

    <Fact>
    Public Sub ProjectFromThemeShowsTheProgramsOwnMessage()
        main.ProjectFromThemeToolStripMenuItem.PerformClick()
        ' The theme item only shows a message and creates nothing.
        Assert.StartsWith("Sorry, but themes are currently under development!", dialogs.Messages.Single())
    End Sub
End Class
