Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Public Class ExternalPreview
    Public Sub New(url As String, Optional size As Size = Nothing)
        InitializeComponent()
        Me.WebControl1.Source = New Uri(url)
        ' Size is a structure, so Nothing means 0 by 0, and only that empty size leaves the window
        ' sizable.
        If size <> Nothing Then 'Set sizw for preview
            ' Fix the border before measuring, since changing the border style changes the client
            ' area the docked control fills.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Dim inc, last As Integer
            If size.Width > WebControl1.Width Then
                inc = 1
            Else
                inc = -1
            End If
            ' The docked control follows the form one pixel per step until it has the size asked
            ' for, so 800 gives a control 800 wide. Where the form can grow or shrink no further,
            ' as for a width of 0, it stops at the nearest size it can have.
            While WebControl1.Width <> size.Width
                last = Me.Width
                Me.Width = Me.Width + inc
                If Me.Width = last Then Exit While
            End While

            If size.Height > WebControl1.Height Then
                inc = 1
            Else
                inc = -1
            End If
            While WebControl1.Height <> size.Height
                last = Me.Height
                Me.Height = Me.Height + inc
                If Me.Height = last Then Exit While
            End While
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If
    End Sub
    Public Sub UpdatePage(url As String, Optional size As Size = Nothing)
        Me.WebControl1.Source = New Uri(url)
        If size <> Nothing Then 'Set sizw for preview
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Dim inc, last As Integer
            If size.Width > WebControl1.Width Then
                inc = 1
            Else
                inc = -1
            End If
            While WebControl1.Width <> size.Width
                last = Me.Width
                Me.Width = Me.Width + inc
                If Me.Width = last Then Exit While
            End While

            If size.Height > WebControl1.Height Then
                inc = 1
            Else
                inc = -1
            End If
            While WebControl1.Height <> size.Height
                last = Me.Height
                Me.Height = Me.Height + inc
                If Me.Height = last Then Exit While
            End While
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If
    End Sub
End Class
