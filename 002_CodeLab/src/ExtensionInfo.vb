''' <summary>
''' Lets the user edit the info.txt that describes one folder. The constructor fills an image list
''' by scanning the folder tree, then loads the text fields and selected image from info.txt.
''' SaveStuff writes the fields back in the same line order and closes the form. The two size boxes
''' are used only when the type passed in is "popup".
''' </summary>
Public Class ExtensionInfo
    Public mydirpath As String
    Public mytype As String
    Private Sub Label1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, Label1.Height - 1, Width, Label1.Height - 1)
    End Sub
    Sub New(dirpath As String, exttype As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mydirpath = dirpath
        mytype = exttype
        'load dirs and files
        GetImages(mydirpath)
        ' info.txt must have at least three lines, and five for "popup", or the index reads below
        ' throw.
        Dim tmp() As String = IO.File.ReadAllLines(mydirpath & "\info.txt")
        WaterMarkTextBox1.Text = tmp(0)
        WaterMarkTextBox2.Text = tmp(1)
        ' The stored image path may carry the folder prefix, so it is stripped to match the
        ' relative combo entries; failing that, the first image is chosen, or "image.png" is added
        ' when the folder has no images.
        If ComboBox1.Items.Contains(tmp(2).Replace(mydirpath & "\", "")) Then
            ComboBox1.SelectedItem = tmp(2).Replace(mydirpath & "\", "")
        Else
            If ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = 0
            Else
                ComboBox1.Items.Add("image.png")
                ComboBox1.SelectedIndex = 0
            End If
        End If
        If Not mytype = "popup" Then
            WaterMarkTextBox3.Enabled = False
            WaterMarkTextBox4.Enabled = False
        Else
            WaterMarkTextBox3.Enabled = True
            WaterMarkTextBox4.Enabled = True
            WaterMarkTextBox3.Text = tmp(4).Split(","c)(0)
            WaterMarkTextBox4.Text = tmp(4).Split(","c)(1)
        End If

    End Sub
    ''' <summary>
    ''' Recurses through every subfolder. Entries are made relative to mydirpath, the root, not to
    ''' dirpath: root C:\x and file C:\x\img\a.png give img\a.png. The extension test is
    ''' case-sensitive, so ".PNG" files are skipped.
    ''' </summary>
    Public Sub GetImages(dirpath As String)
        For i As Integer = 0 To IO.Directory.GetFiles(dirpath).Length - 1
            If IO.Directory.GetFiles(dirpath)(i).EndsWith(".png") _
           Or IO.Directory.GetFiles(dirpath)(i).EndsWith(".jpg") _
           Or IO.Directory.GetFiles(dirpath)(i).EndsWith(".jpeg") _
           Or IO.Directory.GetFiles(dirpath)(i).EndsWith(".gif") _
           Or IO.Directory.GetFiles(dirpath)(i).EndsWith(".bmp") Then
                ComboBox1.Items.Add(IO.Directory.GetFiles(dirpath)(i).Replace(mydirpath & "\", "").Replace(mydirpath & "/", ""))
            End If
        Next
        For i As Integer = 0 To IO.Directory.GetDirectories(dirpath).Length - 1
            GetImages(IO.Directory.GetDirectories(dirpath)(i))
        Next
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        SaveStuff()
    End Sub
    Sub SaveStuff()
        ' Boxes 3 and 4 are checked only while enabled, which happens only for "popup".
        If (String.IsNullOrWhiteSpace(WaterMarkTextBox1.Text) Or _
        String.IsNullOrWhiteSpace(WaterMarkTextBox2.Text) Or _
        (WaterMarkTextBox3.Enabled And (String.IsNullOrWhiteSpace(WaterMarkTextBox3.Text) Or _
        String.IsNullOrWhiteSpace(WaterMarkTextBox4.Text)))) Then
            MsgBox("You cannot leave any values blank!")
        Else
            ' Line order matches what the constructor reads: field 1, field 2, image, type, then
            ' the size line for "popup".
            Dim tmp As String = WaterMarkTextBox1.Text
            tmp += Environment.NewLine
            tmp += WaterMarkTextBox2.Text
            tmp += Environment.NewLine
            tmp += ComboBox1.SelectedItem
            tmp += Environment.NewLine
            tmp += mytype
            If mytype = "popup" Then
                tmp += Environment.NewLine
                tmp += WaterMarkTextBox3.Text & "," & WaterMarkTextBox4.Text
            End If
            IO.File.WriteAllText(mydirpath & "\info.txt", tmp)
            Close()
        End If
    End Sub
    Private Sub SizeBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WaterMarkTextBox3.KeyPress, WaterMarkTextBox4.KeyPress
        ' Backspace (8) and the digits 48 to 57 pass; every other typed key is swallowed.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
