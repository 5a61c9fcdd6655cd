''' <summary>
''' Creates a new file in the folder handed over by the opening website editor, or passes the user
''' on to that editor's add-existing-file command instead. The path is built from the folder, a
''' backslash, the typed name and the extension picked in the combo box. After the file is written,
''' the editor's file list is reloaded and the dialog closes.
''' </summary>
Public Class AddFile
    Public mypath As String
    Public myedit As WebsiteEditor

    Public Sub New(ByVal path As String, ByVal we As WebsiteEditor)

        ' This call is required by the designer.
        InitializeComponent()

        mypath = path
        myedit = we
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        Try
            If String.IsNullOrWhiteSpace(TextBox1.Text) = True Then
                MsgBox("Please enter a name for the file!")
                Exit Sub
            End If

            ' The extension is the selected item's text appended to the typed name, so folder
            ' C:\site, name main and an item reading .css give C:\site\main.css. An existing file
            ' is never overwritten; the user is told instead.
            If IO.File.Exists(mypath & "\" & TextBox1.Text + ComboBox1.SelectedItem) = False Then
                Dim defaulttext As String = ""
                ' Only indexes 0 to 2 get starter text from MainForm; indexes 3 and 4 write an
                ' empty file.
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        defaulttext = MainForm.DefaultHTML
                    Case 1
                        defaulttext = MainForm.DefaultCSS
                    Case 2
                        defaulttext = MainForm.DefaultJS
                    Case 3
                        defaulttext = ""
                    Case 4
                        defaulttext = ""
                End Select
                IO.File.WriteAllText(mypath & "\" & TextBox1.Text + ComboBox1.SelectedItem, defaulttext)
            Else
                MsgBox("A file by this name already exists! Please delete it or change this file's name!")
                Exit Sub
            End If
            MainForm.NotifyUser("File added successfully!", SystemIcons.Information.ToBitmap, Nothing, "")
            ' This is reached only after a successful write, since both Exit Sub paths and the
            ' Catch skip it.
            myedit.GetAllFiles(False)
            Me.Close()
        Catch ex As Exception
            MsgBox("The file could not be added due to this error: " & vbNewLine & vbNewLine & ex.Message)
        End Try
    End Sub


    Private Sub AddFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Preselecting the first item means an extension is already chosen before the first click.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        Me.SendToBack()
        myedit.AddExistingFileToolStripMenuItem.PerformClick()
        Me.Close()
    End Sub

End Class
