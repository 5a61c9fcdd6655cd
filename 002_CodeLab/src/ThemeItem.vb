''' <summary>
''' Tile for one theme folder: its background is the folder's image.png and its label is the text
''' after the last backslash of the path. A click on the tile or any of its parts is re-raised as a
''' single AllClick event that carries the tile.
''' </summary>
Public Class ThemeItem
    Private Sub ThemeItem_Click(sender As Object, e As EventArgs) Handles labcontainer.Click, Label1.Click, check.Click, MyBase.Click
        RaiseEvent AllClick(Me, e)
    End Sub

    Public Event AllClick(ByVal sender As ThemeItem, ByVal e As System.EventArgs)

    Public mypath As String

    Public Sub New(ByVal path As String)
        InitializeComponent()
        Me.mypath = path
        Me.BackgroundImage = Functions.ImageFromFile(mypath + "\image.png")
        Label1.Text = mypath.Substring(mypath.LastIndexOf("\") + 1)
    End Sub

    Private Sub ThemeItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        labcontainer.BackColor = Color.FromArgb(170, 0, 0, 0)
    End Sub
End Class
