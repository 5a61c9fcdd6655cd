''' <summary>
''' Shows a slide-in notification with text, an image, an optional main button and a cancel button.
''' Animate starts it at height 0, and AnimationTimerOpen grows it to 31. Either button, or UpTimer
''' after more than 8 ticks, starts AnimationTimerClose. That timer shrinks the bar, then removes it
''' from MainForm.MyNotifications and MainForm.Controls and disposes it. The main button runs the
''' stored callback before closing.
''' </summary>
Public Class NotificationBar
    ''' <summary>
    ''' Counts UpTimer ticks. The bar starts closing on the ninth tick, the first time the count
    ''' exceeds 8.
    ''' </summary>
    Private uptime As Integer = 0
    Public Property HasMainButton As Boolean
    Public Property Image As Image
    Public Property MainButtonText As String
    Public Property NotificationText As String

    Private _arg As Object = Nothing
    Public Property Argument As Object
        Get
            Return _arg
        End Get
        Set(value As Object)
            _arg = value
        End Set
    End Property

    Public act As Action
    Public actwarg As Action(Of Object)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When b1text is empty the main button is hidden, leaving only the cancel button. A Nothing
    ''' method is replaced by EmptySub, and actwarg stays unset.
    ''' </summary>
    Public Sub New(ByVal text As String, img As Image, Optional method As Action = Nothing, Optional ByVal b1text As String = "")
        InitializeComponent()
        Label1.Text = text
        PictureBox1.Image = img
        If Not method = Nothing Then
            act = method
        Else
            act = New Action(AddressOf EmptySub)
        End If
        If Not b1text = "" Then
            Me.Mainbtn.Text = b1text
        Else
            Me.Mainbtn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The arg value is kept in Argument so Mainbtn_Click can pass it to method. This constructor
    ''' leaves act unset.
    ''' </summary>
    Public Sub New(ByVal text As String, img As Image, method As Action(Of Object), ByVal b1text As String, arg As Object)
        InitializeComponent()
        Label1.Text = text
        PictureBox1.Image = img
        Me.Argument = arg
        If Not method = Nothing Then
            actwarg = method
        Else
            actwarg = New Action(Of Object)(AddressOf EmptySubArg)
        End If
        If Not b1text = "" Then
            Me.Mainbtn.Text = b1text
        Else
            Me.Mainbtn.Visible = False
        End If
    End Sub
    Private Sub NotificationBar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Mainbtn_Click(sender As Object, e As EventArgs) Handles Mainbtn.Click
        ' The Action(Of Object) set by the five-argument constructor gets the Argument, even a
        ' Nothing one; otherwise the plain Action runs, where there is one.
        If actwarg IsNot Nothing Then
            actwarg.Invoke(Argument)
        ElseIf act IsNot Nothing Then
            act.Invoke()
        End If
        AnimateClose()
    End Sub

    Public Sub EmptySub()
        '' Do nothing
    End Sub
    Public Sub EmptySubArg(ByVal arg As Object)
        '' Do nothing
    End Sub

    Private Sub cancelbtn_Click(sender As Object, e As EventArgs) Handles cancelbtn.Click
        AnimateClose()
    End Sub

    Public Sub Animate()
        Me.Height = 0
        AnimationTimerOpen.Enabled = True
    End Sub

    Public Sub AnimateClose()
        AnimationTimerClose.Enabled = True
    End Sub

    Private Sub AnimationTimerOpen_Tick(sender As Object, e As EventArgs) Handles AnimationTimerOpen.Tick
        ' Steps of 6 overshoot the target. From 0 the height goes 6, 12, 18, 24, 30 and 36, and
        ' the next tick snaps it to 31 and stops the timer.
        If Me.Height < 31 Then
            Me.Height = Me.Height + 6
        Else
            Me.Height = 31
            AnimationTimerOpen.Enabled = False
        End If
    End Sub

    Private Sub AnimationTimerClose_Tick(sender As Object, e As EventArgs) Handles AnimationTimerClose.Tick
        If Me.Height > 0 Then
            Me.Height = Me.Height - 6
        Else
            ' Once collapsed, the bar takes itself out of the notification list and the form's
            ' controls before it is disposed.
            MainForm.MyNotifications.Remove(Me)
            MainForm.Controls.Remove(Me)
            AnimationTimerClose.Enabled = False
            Dispose()
        End If
    End Sub

    Private Sub UpTimer_Tick(sender As Object, e As EventArgs) Handles UpTimer.Tick
        uptime += 1
        If uptime > 8 Then
            AnimateClose()
        End If
    End Sub

    Private Sub NotificationBar_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.FillRectangle(Brushes.WhiteSmoke, Me.ClientRectangle)
        e.Graphics.DrawLine(Pens.Silver, 0, 1, Me.Width, 1)
    End Sub

End Class
