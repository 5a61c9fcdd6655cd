''' <summary>
''' Paints the tab headers itself instead of using the standard drawing. The constructor turns on
''' user painting, double buffering and redraw on resize, so OnPaint alone draws the header. OnPaint
''' forces fixed-size tabs, covers the top 30 pixels with the parent form's back colour and draws a
''' blue rule under them. It then paints each tab with a border, a resized icon and its page
''' caption, giving the selected tab a white-to-control gradient instead of a flat fill.
''' </summary>
Public Class CustomTabControl
    Inherits TabControl
    Public Sub New()
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Fixed mode makes every tab ItemSize.Width wide, which the icon and caption offsets below
        ' rely on when they compute positions as index times that width.
        If MyBase.SizeMode <> TabSizeMode.Fixed Then MyBase.SizeMode = TabSizeMode.Fixed
        ' setup the string format to draw all tabs
        Dim stringFormat As New StringFormat With {.Alignment = StringAlignment.Near,
                                                    .LineAlignment = StringAlignment.Center,
                                                    .Trimming = StringTrimming.EllipsisCharacter}

        ' Parent must be a Form: DirectCast fails for any other container.
        Using backBrush As New SolidBrush(DirectCast(Parent, Form).BackColor)
            Using Pen As New Pen(Brushes.DodgerBlue, 2)
                e.Graphics.FillRectangle(backBrush, New Rectangle(0, 0, Width, 29))
                e.Graphics.DrawLine(Pen, 0, 30, Width, 30)
            End Using
        End Using

        For index = 0 To TabCount - 1
            If SelectedIndex = index Then
                ' A 90-degree gradient runs top to bottom, from white to the control colour, which
                ' marks the selected tab.
                Using gradient As New Drawing2D.LinearGradientBrush(GetTabRect(index),
                                                                    Color.White,
                                                                    SystemColors.Control,
                                                                    90F)
                    e.Graphics.FillRectangle(gradient, GetTabRect(index))
                End Using
                ' Width - 1 keeps the outline's right edge inside the tab rectangle, and Height +
                ' 2 carries it two pixels below the tab.
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(GetTabRect(index).Location, New Size(GetTabRect(index).Width - 1, GetTabRect(index).Height + 2)))
                ' The icon sits 5 pixels into its tab and the caption starts at 25, past the
                ' 21-pixel icon. For example, tab 2 with ItemSize.Width 120 puts its icon at x =
                ' 245. The resized copy is a new picture each time, disposed after drawing.
                Using small As Image = Functions.ResizeImage(My.Resources.AirBrowse, New Size(21, 19), True)
                    e.Graphics.DrawImage(small, New Point(index * ItemSize.Width + 5, 6))
                End Using
                ' The caption box starts 25 pixels into the tab and is 32 pixels narrower than it,
                ' and ellipsis trimming cuts long page names instead of letting them run past it.
                e.Graphics.DrawString(TabPages.Item(index).Text,
                                      Font,
                                      Brushes.Black,
                                      New RectangleF(New Point(index * ItemSize.Width + 25, 0),
                                                     New Size(GetTabRect(index).Width - 32, 32)),
                                      stringFormat)
            Else
                e.Graphics.FillRectangle(SystemBrushes.Control, GetTabRect(index))
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(GetTabRect(index).Location, New Size(GetTabRect(index).Width - 1, GetTabRect(index).Height + 2)))
                Using small As Image = Functions.ResizeImage(My.Resources.AirBrowse, New Size(21, 19), True)
                    e.Graphics.DrawImage(small, New Point(index * ItemSize.Width + 5, 6))
                End Using
                e.Graphics.DrawString(TabPages.Item(index).Text,
                                       Font,
                                       Brushes.Black,
                                       New RectangleF(New Point(index * ItemSize.Width + 25, 0),
                                                      New Size(GetTabRect(index).Width - 32, 32)),
                                       stringFormat)
            End If

        Next
        stringFormat.Dispose()

    End Sub

    Private Sub CustomTabControl_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated

    End Sub

    Private Sub CustomTabControl_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

    End Sub
End Class
