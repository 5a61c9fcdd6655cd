''' <summary>
''' Draws a horizontal progress bar with a centred caption. Each property setter stores its value
''' and calls Invalidate, so any change to the text, progress or colours schedules a repaint.
''' OnPaint then reads the current values to clear the surface, fill the background, paint the
''' progress band from the left edge and draw the caption on top.
''' </summary>
Public Class CustomProgressBar
    Dim _txt As String
    Dim _prog As Integer
    Dim _progcolor As Color
    Dim _bordercolor As Color
    Dim _textcolor As Color
    Dim paintrectangle As Rectangle

    Public Property TextDisplayed() As String
        Get
            Return _txt
        End Get
        Set(ByVal NValue As String)
            _txt = NValue
            Invalidate()
        End Set
    End Property

    Public Property Progress() As Integer
        Get
            Return _prog
        End Get
        Set(ByVal NValue As Integer)
            _prog = NValue
            Invalidate()
        End Set
    End Property

    Public Property ProgressColor() As Color
        Get
            Return _progcolor
        End Get
        Set(ByVal NValue As Color)
            _progcolor = NValue
            Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _bordercolor
        End Get
        Set(ByVal NValue As Color)
            _bordercolor = NValue
            Invalidate()
        End Set
    End Property

    Public Property TextColor() As Color
        Get
            Return _textcolor
        End Get
        Set(ByVal NValue As Color)
            _textcolor = NValue
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.Clear(BackColor)
        ' The pen, brushes and format made for this paint are disposed after it.
        Using borderPen As New Pen(BorderColor), backBrush As New SolidBrush(BackColor), progressBrush As New SolidBrush(ProgressColor), textBrush As New SolidBrush(TextColor),
              format As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            e.Graphics.DrawRectangle(borderPen, paintrectangle)
            e.Graphics.FillRectangle(backBrush, paintrectangle)
            ' The band width is Width / 100 times Progress, with Progress above 100 treated as 100
            ' so that value fills the full width. For example, Width 250 and Progress 40 give 2.5
            ' * 40 = 100 pixels, and Progress 130 gives the full 250.
            e.Graphics.FillRectangle(progressBrush, New Rectangle(New Point(0, 0), New Size(Width / 100 * IIf(Progress > 100, 100, Progress), Height)))
            ' The point is the control's centre and the format centres the text on it both ways,
            ' so the caption stays centred over the band.
            e.Graphics.DrawString(TextDisplayed, Font, textBrush, New Point(Width / 2, Height / 2), format)
        End Using
    End Sub
End Class
