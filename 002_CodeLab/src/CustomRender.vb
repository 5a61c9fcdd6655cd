''' <summary>
''' Customises menu and tool strip drawing for a flat look with square corners. Drop-down items are
''' highlighted in DodgerBlue with white text and arrows. A selected top-level item gets a white box
''' with a silver outline. Drop-down strips get a silver border, and the image margin is painted
''' plain white.
''' </summary>
Public Class CustomRender
    Inherits ToolStripProfessionalRenderer

     Sub New()
        Me.RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        ' The base background is never called, so unselected items get no background drawn here.
        If e.Item.IsOnDropDown Then
            If e.Item.Selected Then
                If e.Item.Enabled Then
                    e.Graphics.FillRectangle(Brushes.DodgerBlue, New Rectangle(0, 0, e.Item.Width, e.Item.Height))
                Else
                    ' A selected but disabled item gets only an outline. For a 100x22 item this
                    ' runs from x 1 to 99 and y 0 to 21, because DrawRectangle covers width+1 by
                    ' height+1 pixels.
                    e.Graphics.DrawRectangle(Pens.DodgerBlue, New Rectangle(1, 0, e.Item.Width - 2, e.Item.Height - 1))
                End If
            End If
        Else
            If e.Item.Selected Then
                e.Graphics.FillRectangle(Brushes.White, New Rectangle(0, 0, e.Item.Width, e.Item.Height))
                ' The right and bottom lines sit at Width-1 and Height-1 so they fall on the
                ' item's last visible pixel column and row.
                e.Graphics.DrawLine(Pens.Silver, New Point(0, 0), New Point(e.Item.Width, 0)) 'Top
                e.Graphics.DrawLine(Pens.Silver, New Point(0, 0), New Point(0, e.Item.Height)) 'Left
                e.Graphics.DrawLine(Pens.Silver, New Point(e.Item.Width - 1, 0), New Point(e.Item.Width - 1, e.Item.Height)) 'Right
                e.Graphics.DrawLine(Pens.Silver, New Point(0, e.Item.Height - 1), New Point(e.Item.Width - 1, e.Item.Height - 1)) 'Bottom
            End If
        End If
    End Sub

    Protected Overrides Sub OnRenderToolStripBorder(e As System.Windows.Forms.ToolStripRenderEventArgs)
        ' Non-drop-down strips get no border, since the base method is not called.
        If e.ToolStrip.IsDropDown Then
            e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 0, e.AffectedBounds.Width - 1, e.AffectedBounds.Height - 1))
        End If
    End Sub

    Protected Overrides Sub OnRenderImageMargin(e As System.Windows.Forms.ToolStripRenderEventArgs)
        e.Graphics.Clear(Color.White)
    End Sub

    Protected Overrides Sub OnRenderArrow(e As System.Windows.Forms.ToolStripArrowRenderEventArgs)
        If e.Item.Selected Then
            e.ArrowColor = Color.White
        Else
            e.ArrowColor = Color.DodgerBlue
        End If
        ' Only the colour is changed here; the base renderer still draws the arrow.
        MyBase.OnRenderArrow(e)
    End Sub

    Protected Overrides Sub OnRenderItemText(e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        ' Text on top-level items keeps the colour the event already carries.
        If e.Item.IsOnDropDown Then
            If e.Item.Selected Then
                e.TextColor = Color.White
            Else
                e.TextColor = Color.Black
            End If
        End If
        MyBase.OnRenderItemText(e)
    End Sub
End Class
