Imports System.Drawing.Drawing2D

''' <summary>
''' Flat button that paints a vertical two-colour gradient and a border for the state the mouse
''' puts it in (normal, hover, pressed), with its Image and Text on top. With UserPainted the
''' Button draws itself as usual.
''' </summary>
Public Class ExButton
    Inherits Button

    ''' <summary>
    ''' Set on MouseEnter and cleared on MouseLeave. OnPaint uses the hover colours only while the
    ''' button is not pressed.
    ''' </summary>
    Private hovering As Boolean
    ''' <summary>
    ''' Set on MouseDown and cleared on MouseUp or MouseLeave, so dragging off a held button drops
    ''' the pressed look. In OnPaint it outranks hovering.
    ''' </summary>
    Private pressed As Boolean

    ''' <summary>
    ''' Corner radius in pixels. A value of 0 or less draws square corners, and RoundedRectangle
    ''' caps it at half the smaller side.
    ''' </summary>
    Public Property CornerRadius As Integer
    Public Property NormalColor1 As Color = Color.WhiteSmoke
    Public Property NormalColor2 As Color = SystemColors.Control
    Public Property HoverColor1 As Color = Color.White
    Public Property HoverColor2 As Color = Color.AliceBlue
    Public Property MouseDownColor1 As Color = Color.Gainsboro
    Public Property MouseDownColor2 As Color = Color.Gainsboro
    Public Property NormalBorder As Color = Color.Silver
    Public Property HoverBorder As Color = Color.DodgerBlue
    Public Property MouseDownBorder As Color = Color.DimGray
    Public Property UserPainted As Boolean

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        hovering = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        hovering = False
        pressed = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        pressed = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        pressed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If UserPainted Then
            MyBase.OnPaint(e)
            Return
        End If
        ' Pressed is checked before hovering, so while the button is held under the mouse the
        ' MouseDown colours and border are used.
        Dim color1 As Color = NormalColor1, color2 As Color = NormalColor2, border As Color = NormalBorder
        If pressed Then
            color1 = MouseDownColor1 : color2 = MouseDownColor2 : border = MouseDownBorder
        ElseIf hovering Then
            color1 = HoverColor1 : color2 = HoverColor2 : border = HoverBorder
        End If
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' Clearing to the parent's colour makes the corners outside the rounded shape match what
        ' lies behind the button. Without a parent, the button's own BackColor is used.
        e.Graphics.Clear(If(Parent Is Nothing, BackColor, Parent.BackColor))
        ' One pixel smaller each way, so the border's right and bottom edges fall inside the
        ' control.
        Dim bounds As New Rectangle(0, 0, Width - 1, Height - 1)
        ' The 90-degree gradient spans the whole control, putting color1 at the top and color2 at
        ' the bottom.
        Using shape As GraphicsPath = RoundedRectangle(bounds, CornerRadius),
              fill As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), color1, color2, 90.0F),
              pen As New Pen(border)
            e.Graphics.FillPath(fill, shape)
            e.Graphics.DrawPath(pen, shape)
        End Using
        If Image IsNot Nothing Then
            ' The image is centred with integer division and drawn at its own size under the text.
            ' A larger image gets negative offsets and is clipped at the edges.
            e.Graphics.DrawImage(Image, (Width - Image.Width) \ 2, (Height - Image.Height) \ 2)
        End If
        ' Text is always centred over the whole client area, whatever TextAlign and ImageAlign
        ' say, and is cut with an ellipsis when it is too long.
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
    End Sub

    Private Shared Function RoundedRectangle(bounds As Rectangle, radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath
        ' The arc diameter is twice the radius, capped by the smaller side. For a 100×30 button
        ' with radius 20, bounds are 99×29 and d = min(40, 29) = 29, so the ends become half
        ' circles.
        Dim d As Integer = Math.Min(radius * 2, Math.Min(bounds.Width, bounds.Height))
        If d <= 0 Then
            path.AddRectangle(bounds)
            Return path
        End If
        ' The corner arcs go clockwise from the top left. GraphicsPath joins each arc to the next
        ' with a straight side, and CloseFigure adds the left side.
        path.AddArc(bounds.X, bounds.Y, d, d, 180, 90)
        path.AddArc(bounds.Right - d, bounds.Y, d, d, 270, 90)
        path.AddArc(bounds.Right - d, bounds.Bottom - d, d, d, 0, 90)
        path.AddArc(bounds.X, bounds.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function
End Class
