' Text box that paints a hint string over itself while it is empty. WaterMark_Toggel picks the
' state and runs when the control is created and on TextChanged and LostFocus. EnableWaterMark
' snapshots the font into oldFont and turns on user painting, so OnPaint draws the hint in
' WaterMarkColor. DisbaleWaterMark turns user painting off and restores the font from that
' snapshot. OnPaint also draws a DimGray frame.
Namespace garveRix

    Class WaterMarkTextBox : Inherits TextBox

        Private oldFont As Font = Nothing
        ''' <summary>
        ''' True while the hint is showing. OnPaint draws the hint only then, and the font snapshot
        ''' is refreshed only then.
        ''' </summary>
        Private waterMarkTextEnabled As Boolean = False

        Private _waterMarkColor As Color = Color.Gray
        Public Property WaterMarkColor() As Color
            Get
                Return _waterMarkColor
            End Get
            Set(ByVal value As Color)
                _waterMarkColor = value
                Invalidate()
            End Set
        End Property

        Private _waterMarkText As String = "Water Mark"
        Public Property WaterMarkText() As String
            Get
                Return _waterMarkText
            End Get
            Set(ByVal value As String)
                _waterMarkText = value
                Invalidate()
            End Set
        End Property

        Private _waterMarkLocked As Boolean = False
        ''' <summary>
        ''' When True, EnableWaterMark does nothing, so an empty box shows no hint. Setting it does
        ''' not hide a hint that is already shown.
        ''' </summary>
        Public Property WaterMarkLocked() As Boolean
            Get
                Return _waterMarkLocked
            End Get
            Set(ByVal value As Boolean)
                _waterMarkLocked = value
            End Set
        End Property

        Public Sub New()
            Call JoinEvents(True)

        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Sets the starting state once the control exists, so a box that starts empty shows
            ' the hint without waiting for an event.
            Call WaterMark_Toggel(Nothing, Nothing)
        End Sub

        Protected Overrides Sub OnPaint(ByVal args As System.Windows.Forms.PaintEventArgs)
            If waterMarkTextEnabled Then
                SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
                ' The font, brush and format made for this paint are disposed after it.
                Using wmFont As New Font(Font.FontFamily, Font.Size, Font.Style, Font.Unit),
                      wmBrush As New SolidBrush(If(waterMarkTextEnabled, WaterMarkColor, ForeColor)),
                      wmFormat As New StringFormat() With {.LineAlignment = IIf(Multiline, StringAlignment.Near, StringAlignment.Center), .Trimming = StringTrimming.EllipsisCharacter}
                    args.Graphics.DrawString(If(waterMarkTextEnabled, WaterMarkText, Text), wmFont, wmBrush, New Rectangle(0, 0, Width, Height), wmFormat)
                End Using
            End If
            MyBase.OnPaint(args)
            args.Graphics.DrawRectangle(Pens.DimGray, New Rectangle(0, 0, Width - 1, Height - 1))
        End Sub

        Private Sub JoinEvents(ByVal join As Boolean)
            If join Then
                AddHandler TextChanged, AddressOf WaterMark_Toggel
                AddHandler LostFocus, AddressOf WaterMark_Toggel
                AddHandler FontChanged, AddressOf WaterMark_FontChanged
            End If
        End Sub

        Sub WaterMark_Toggel(ByVal sender As Object, ByVal args As System.EventArgs)
            If Text.Length <= 0 Then
                Call EnableWaterMark()
            Else
                Call DisbaleWaterMark()
            End If
        End Sub

        Sub EnableWaterMark()
            If Not WaterMarkLocked Then
                ' Snapshot of the current font, restored when the hint is hidden. The one it
                ' replaces is disposed.
                If oldFont IsNot Nothing Then oldFont.Dispose()
                oldFont = New Font(Font.FontFamily, Font.Size, Font.Style, Font.Unit)
                ' UserPaint makes the TextBox send painting through OnPaint, where the hint is
                ' drawn.
                SetStyle(ControlStyles.UserPaint, True)
                waterMarkTextEnabled = True
                Refresh()
            End If
        End Sub

        Sub DisbaleWaterMark()
            waterMarkTextEnabled = False
            SetStyle(ControlStyles.UserPaint, False)
            If oldFont IsNot Nothing Then
                ' Sets a fresh copy of the snapshot rather than the snapshot itself. This raises
                ' FontChanged, which WaterMark_FontChanged ignores because the flag was cleared
                ' first.
                Font = New Font(oldFont.FontFamily, oldFont.Size, oldFont.Style, oldFont.Unit)
            End If
        End Sub

        Private Sub WaterMark_FontChanged(ByVal sender As Object, ByVal args As System.EventArgs)
            If waterMarkTextEnabled Then
                ' Keeps the snapshot in step with font changes made while the hint shows, so the
                ' latest font is the one restored.
                If oldFont IsNot Nothing Then oldFont.Dispose()
                oldFont = New Font(Font.FontFamily, Font.Size, Font.Style, Font.Unit)
                Refresh()
            End If
        End Sub

        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' Message &H7B is dropped here and never reaches the base TextBox. Every other message
            ' passes through.
            If m.Msg <> &H7B Then
                MyBase.WndProc(m)
            End If
        End Sub
    End Class

End Namespace
