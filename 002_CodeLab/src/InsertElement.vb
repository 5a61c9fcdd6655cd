''' <summary>
''' A dialog builds one HTML snippet from the controls on the selected tab (text, video, image,
''' table, list or block). It copies the snippet to the clipboard and then closes. The constructor
''' stores a root folder before Load runs. Load sets the combo defaults and recursively lists image
''' files under that folder into imgimages. A picture box previews either the chosen local image or
''' a typed URL, depending on uselocalimg.
''' </summary>
Public Class InsertElement
    ''' <summary>
    ''' Root folder set once by the constructor. Load, the image listing and the local preview path
    ''' all depend on it, so it must be set before the form loads.
    ''' </summary>
    Public mydirpath As String

    Sub New(ByVal dir As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mydirpath = dir

    End Sub

    ''' <summary>
    ''' Cancel leaves the font unchanged. ExButton1 later reads this button's font name and size
    ''' into the text tag's style.
    ''' </summary>
    Private Sub txtfont_Click(sender As Object, e As EventArgs) Handles txtfont.Click
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtfont.Font = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' The chosen font is shown only on this button; ExButton1 never reads it.
    ''' </summary>
    Private Sub itemsfont_Click(sender As Object, e As EventArgs) Handles itemsfont.Click
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            itemsfont.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub InsertElement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index 0 gives the defaults: "p" for text and div for blocks. The rows and columns combos
        ' need a selected item because ExButton1 converts them with CInt.
        txtcombo.SelectedIndex = 0
        blockcombo.SelectedIndex = 0
        rows.SelectedIndex = 0
        columns.SelectedIndex = 0

        GetImages(mydirpath)

        ' With no images found, selecting index 0 throws, and the list stays empty. ExButton1
        ' checks for that empty list before building an image tag.
        Try
            imgimages.SelectedIndex = 0
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub

    Sub GetImages(ByVal dirpath As String)
        Dim i As Integer = 0
        ' A folder's own files are added before recursing into its subfolders, so the list is in
        ' depth-first order.
        For i = 0 To System.IO.Directory.GetFiles(dirpath).Length - 1
            If System.IO.Directory.GetFiles(dirpath)(i).EndsWith(".png") Or System.IO.Directory.GetFiles(dirpath)(i).EndsWith(".jpg") Or System.IO.Directory.GetFiles(dirpath)(i).EndsWith(".jpeg") Or System.IO.Directory.GetFiles(dirpath)(i).EndsWith(".gif") Or System.IO.Directory.GetFiles(dirpath)(i).EndsWith(".bmp") Then

                ' Removing the root folder plus a "\" or "/" leaves a path relative to mydirpath,
                ' so an image in a subfolder is listed as "sub\pic.png". Only lowercase extensions
                ' match.
                imgimages.Items.Add(System.IO.Directory.GetFiles(dirpath)(i).Replace(mydirpath & "\", "").Replace(mydirpath & "/", ""))
            End If
        Next

        ' Each subfolder is passed as a full path, but the names added stay relative to mydirpath,
        ' not to that subfolder.
        For l = 0 To System.IO.Directory.GetDirectories(dirpath).Length - 1
            GetImages(System.IO.Directory.GetDirectories(dirpath)(l))
        Next
    End Sub

    ''' <summary>
    ''' Width and height become editable here, and ExButton1 inserts them only while this box is
    ''' checked.
    ''' </summary>
    Private Sub imgsizing_CheckedChanged(sender As Object, e As EventArgs) Handles imgsizing.CheckedChanged
        If imgsizing.Checked Then
            imgwidth.ReadOnly = False
            imgheight.ReadOnly = False
        Else
            imgwidth.ReadOnly = True
            imgheight.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' After switching source, the preview is refreshed at once from the newly active source: the
    ''' typed URL or the selected local image.
    ''' </summary>
    Private Sub uselocalimg_CheckedChanged(sender As Object, e As EventArgs) Handles uselocalimg.CheckedChanged
        If uselocalimg.Checked = False Then
            imgimages.Enabled = False
            imgurls.ReadOnly = False
            Try
                imgurls_TextChanged(sender, e)
            Catch ex As Exception

            End Try
        Else
            imgimages.Enabled = True
            Try
                imgimages_SelectedIndexChanged(sender, e)
            Catch ex As Exception

            End Try
            imgurls.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Backspace (8) and the digits '0' to '9' (48 to 57) pass through. Any other key is marked
    ''' handled and is not typed.
    ''' </summary>
    Private Sub SizeBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles imgwidth.KeyPress, imgheight.KeyPress, vidheight.KeyPress, vidwidth.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only answer adds nothing, but the selection still moves to the last
    ''' item. On an empty list, Count - 1 is -1, which clears the selection.
    ''' </summary>
    Private Sub ExButton4_Click(sender As Object, e As EventArgs) Handles ExButton4.Click
        Dim getnewitem As String = InputBox("Enter the value for the new list item:")
        If Not String.IsNullOrWhiteSpace(getnewitem) Then
            listitems.Items.Add(getnewitem)
        End If

        listitems.SelectedIndex = listitems.Items.Count - 1
    End Sub

    ''' <summary>
    ''' After the selected item is removed, the last remaining item is selected.
    ''' </summary>
    Private Sub ExButton3_Click(sender As Object, e As EventArgs) Handles ExButton3.Click
        Try
            listitems.Items.Remove(listitems.SelectedItem)
            listitems.SelectedIndex = listitems.Items.Count - 1
        Catch ex As Exception
            'Do nothing, probably no item is selected
        End Try
    End Sub

    ''' <summary>
    ''' The preview joins the root and the relative name, so root "C:\site" and item "sub\pic.png"
    ''' show "C:\site\sub\pic.png".
    ''' </summary>
    Private Sub imgimages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles imgimages.SelectedIndexChanged
        Try
            PictureBox1.ImageLocation = mydirpath & "\" + imgimages.SelectedItem
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Typed text updates the preview only while the URL source is active.
    ''' </summary>
    Private Sub imgurls_TextChanged(sender As Object, e As EventArgs) Handles imgurls.TextChanged
        If Not uselocalimg.Checked Then
            Try
                PictureBox1.ImageLocation = imgurls.Text
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each validation failure exits before Me.Close, so the dialog stays open for correction. An
    ''' unmatched tab index copies nothing but still closes.
    ''' </summary>
    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        Select Case TabControl1.SelectedIndex
            Case Is = 0
                If String.IsNullOrWhiteSpace(txttext.Text) Then
                    MsgBox("Please fill in a text value!")
                    Exit Sub
                End If

                Dim tagletter As String = ""
                ' Index 0 is a paragraph, 1 is h1 and 2 is h2. Any other index leaves the tag name
                ' empty.
                Select Case txtcombo.SelectedIndex
                    Case Is = 0
                        tagletter = "p"
                    Case Is = 1
                        tagletter = "h1"
                    Case Is = 2
                        tagletter = "h2"
                End Select
                ' Verdana at 10 points gives style="font-family:Verdana;font-size:10pt".
                Clipboard.SetText("<" & tagletter & " style=""font-family:" & txtfont.Font.FontFamily.Name & ";font-size:" & txtfont.Font.Size.ToString & "pt"">" & txttext.Text & "</" & tagletter & ">")

            Case Is = 1
                If String.IsNullOrWhiteSpace(vidurl.Text) Then
                    MsgBox("Please fill in a video URL!")
                    Exit Sub
                ElseIf String.IsNullOrWhiteSpace(vidheight.Text) Or String.IsNullOrWhiteSpace(vidwidth.Text) Then
                    MsgBox("You must specify a size for the video!")
                    Exit Sub
                End If
                ' The text is appended straight after the embed path, so vidurl is expected to
                ' hold just the video ID.
                Clipboard.SetText("<iframe width=""" & vidwidth.Text & """ height=""" & vidheight.Text & """ src=""http://www.youtube.com/embed/" & vidurl.Text & """ allowfullscreen></iframe>")
            Case Is = 2
                If uselocalimg.Checked Then
                    If imgimages.Items.Count < 1 Then
                        MsgBox("There are no images saved as local files! To add one, please exit this window and click Project>Add>Existing file.")
                        Exit Sub
                    End If

                    ' The src is the name relative to the root folder. With sizing checked and 100
                    ' by 50, the tag is <img src="sub\pic.png" width="100" height="50"  />.
                    Clipboard.SetText("<img src=""" + imgimages.SelectedItem + """ " + IIf(imgsizing.Checked, "width=""" & imgwidth.Text & """ height=""" & imgheight.Text & """ ", "") + " />")
                Else
                    If String.IsNullOrWhiteSpace(imgurls.Text) Then
                        MsgBox("Please fill in an image URL!")
                        Exit Sub
                    End If
                    Clipboard.SetText("<img src=""" + imgurls.Text & """ " + IIf(imgsizing.Checked, "width=""" & imgwidth.Text & """ height=""" & imgheight.Text & """ ", "") + " />")
                End If
            Case Is = 3
                Dim tablecode As String = ""
                ' The combo items are strings "1" to "20", made whole numbers for the loop bounds
                ' (Mono's late-bound loop takes no string limit); 2 rows by 3 columns gives two
                ' rows of three cells each.
                For i = 1 To CInt(rows.SelectedItem)
                    ' Each row contains one empty cell per selected column.
                    tablecode += "<tr>" & vbNewLine
                    For j = 1 To CInt(columns.SelectedItem)
                        tablecode += "<td>" & vbNewLine & "</td>" & vbNewLine
                    Next
                    tablecode += "</tr>" & vbNewLine & vbNewLine
                Next
                Clipboard.SetText("<table>" & vbNewLine & "<tbody>" & vbNewLine & tablecode & "</tbody></table>")
            Case Is = 4
                If listitems.Items.Count < 1 Then
                    MsgBox("Please add at least one item to the list!")
                    Exit Sub
                End If
                ' Items "a" and "b" give "<ul>", "<li>a</li>", "<li>b</li>" and "</ul>" on
                ' separate lines.
                Dim itemcode As String = "<ul>" & vbNewLine
                For m = 0 To listitems.Items.Count - 1
                    itemcode += "<li>" + listitems.Items(m) + "</li>" + vbNewLine
                Next
                itemcode += "</ul>"

                Clipboard.SetText(itemcode)
            Case Is = 5
                ' Index 0 gives a div and any other index gives center, each with an empty line
                ' between the opening and closing tags.
                Clipboard.SetText(IIf(blockcombo.SelectedIndex = 0, "<div>" & vbNewLine & vbNewLine & "</div>", "<center>" & vbNewLine & vbNewLine & "</center>"))
        End Select
        ' Reached only after a snippet is copied or after a tab index that matches no case.
        Me.Close()
    End Sub

End Class
