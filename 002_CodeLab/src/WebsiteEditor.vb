' Manages one website folder inside a tab: it lists the folder's files and subfolders in a tree,
' loads the selected text file into the code box, writes the box back to disk on every edit, and
' points two preview browsers at the last HTML page opened. The constructor stores the folder path
' and fills the tree, and the tree fill also selects a starting page. Selection, EditFile and the
' text-change handler share currentfile (the file being edited) and lasthtml (the page to
' preview). UpdateBrowsers reads only lasthtml, so the preview stays on the last page while a CSS
' or script file is open. Every add action ends by rebuilding the tree.
Imports System.IO
Public Class WebsiteEditor
    Public myfrm As MainForm
    Public mytab As TabPage
    Public dirpath As String = ""
    ''' <summary>
    ''' Empty means nothing is loaded yet, so edits in the code box are not saved anywhere.
    ''' </summary>
    Public currentfile As String = ""
    Public lasthtml As String = ""
    Public extensiontype As String

    ''' <summary>
    ''' extensiontype is set only for a non-blank argument and otherwise stays Nothing; the tree is
    ''' filled last because it reads dirpath.
    ''' </summary>
    Public Sub New(ByVal frm As MainForm, ByVal tab As TabPage, ByVal path As String, Optional ByVal exttype As String = "")
        InitializeComponent()
        myfrm = frm
        mytab = tab
        dirpath = path
        If Not String.IsNullOrWhiteSpace(exttype) Then extensiontype = exttype
        GetAllFiles(True)
    End Sub

    ''' <summary>
    ''' Rebuilds the children of the designer-made root node Nodes(0) and then appends the folders.
    ''' Files ending .wbs or .abext are never listed. With CheckBox1 checked every other file is
    ''' shown. Otherwise only the web and text extensions are shown, and if the folder holds a file
    ''' named after itself with .abext, files ending info.txt are hidden too.
    ''' </summary>
    Public Sub GetAllFiles(selectfirst As Boolean)
        Application.DoEvents()
        TreeView1.Nodes(0).ContextMenuStrip = ContextMenuStrip1
        If Not String.IsNullOrWhiteSpace(dirpath) Then
            TreeView1.Nodes(0).Nodes.Clear()
            For Each filename As String In Directory.GetFiles(dirpath)
                If Not filename.EndsWith(".wbs") Then
                    If Not filename.EndsWith(".abext") Then
                        If CheckBox1.Checked Then
                            Dim tn As New CustomNode(CustomNode.NodeType.File, Me, filename)
                            ' The display name is the text after the last backslash or slash;
                            ' "C:\site\index.html" gives "index.html", and with no separator
                            ' LastIndexOfAny returns -1 so the whole string is kept.
                            tn.Text = filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)
                            TreeView1.Nodes(0).Nodes.Add(tn)
                            ' This always reselects the first listed file; GetAllFolders later
                            ' overrides it when an HTML page is present.
                            If selectfirst Then TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
                            TreeView1.ExpandAll()
                        Else
                            If filename.EndsWith(".html") Or filename.EndsWith(".htm") Or filename.EndsWith(".css") Or filename.EndsWith(".js") Or filename.EndsWith(".php") Or filename.EndsWith(".txt") Or filename.EndsWith(".appcache") Then
                                ' For dirpath "C:\Sites\demo" this tests for
                                ' "C:\Sites\demo\demo.abext".
                                If File.Exists(dirpath + "\" + dirpath.Substring(dirpath.LastIndexOfAny({"\"c, "/"c}) + 1) + ".abext") Then
                                    If Not filename.EndsWith("info.txt") Then
                                        Dim tn As New CustomNode(CustomNode.NodeType.File, Me, filename)
                                        tn.Text = filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)
                                        TreeView1.Nodes(0).Nodes.Add(tn)
                                        If selectfirst Then TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
                                        TreeView1.ExpandAll()
                                    End If
                                Else
                                    Dim tn As New CustomNode(CustomNode.NodeType.File, Me, filename)
                                    tn.Text = filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)
                                    TreeView1.Nodes(0).Nodes.Add(tn)
                                    If selectfirst Then TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
                                    TreeView1.ExpandAll()
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End If
        ' Folders are added after the files, so top-level files appear first under the root.
        GetAllFolders(dirpath, TreeView1.Nodes(0))
    End Sub

    ''' <summary>
    ''' Recurses depth-first: each folder node gets all its files, with no extension filter unlike
    ''' the top level, then its own subfolders. The selection pass runs at every recursion level but
    ''' only inspects the root's direct children. It prefers the first index.html or popup.html and
    ''' falls back to the first .html. Setting SelectedNode raises AfterSelect, which loads that
    ''' page and the previews.
    ''' </summary>
    Public Sub GetAllFolders(path As String, parentnode As TreeNode)
        For Each folder As String In Directory.GetDirectories(path)
            Dim tn As New CustomNode(CustomNode.NodeType.Folder, Me, folder)
            tn.Text = folder.Substring(folder.LastIndexOfAny({"\"c, "/"c}) + 1)
            parentnode.Nodes.Add(tn)
            For Each filename As String In Directory.GetFiles(folder)
                Dim newtn As New CustomNode(CustomNode.NodeType.File, Me, filename)
                newtn.Text = filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)
                tn.Nodes.Add(newtn)
            Next
            GetAllFolders(folder, tn)
        Next
        TreeView1.ExpandAll()
        Dim selected As Boolean = False
        For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
            If TreeView1.Nodes(0).Nodes(i).Text = "index.html" Or TreeView1.Nodes(0).Nodes(i).Text = "popup.html" Then
                TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(i)
                selected = True
                Exit For
            End If
        Next
        If Not selected Then
            For i As Integer = 0 To TreeView1.Nodes(0).Nodes.Count - 1
                If TreeView1.Nodes(0).Nodes(i).Text.EndsWith(".html") Then
                    TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(i)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' UpdateBrowsers already re-navigates; the extra Reload(True) forces another fetch that skips
    ''' the cache.
    ''' </summary>
    Private Sub chromebtn_Click(sender As Object, e As EventArgs) Handles chromebtn.Click
        chromebrowser.BringToFront()
        UpdateBrowsers()
        chromebrowser.Reload(True)
    End Sub

    Private Sub iebtn_Click(sender As Object, e As EventArgs) Handles iebtn.Click
        iebrowser.BringToFront()
        UpdateBrowsers()
    End Sub

    Private Sub ExButton3_Click(sender As Object, e As EventArgs)
        htmltb.BringToFront()
    End Sub

    Private Sub ExButton3_Click_1(sender As Object, e As EventArgs)
        SplitContainer1.Panel1Collapsed = True
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        AddFileRoot()
    End Sub

    ''' <summary>
    ''' The root node is skipped. The cast relies on the tree builders adding only CustomNode below
    ''' the root. Folder nodes do nothing. Images are shown by path in the picture box, listed text
    ''' types load straight away, and any other file is loaded only after the user confirms.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If Not e.Node Is TreeView1.Nodes(0) Then
            Dim n As CustomNode = CType(e.Node, CustomNode)
            If n.mytype = CustomNode.NodeType.File Then
                If n.myfullpath.EndsWith(".jpg") Or n.myfullpath.EndsWith(".jpeg") Or n.myfullpath.EndsWith(".ico") Or n.myfullpath.EndsWith(".png") Or n.myfullpath.EndsWith(".gif") Or n.myfullpath.EndsWith(".bmp") Then
                    PictureBox1.ImageLocation = n.myfullpath
                    PictureBox1.BringToFront()
                Else
                    If e.Node.Text.EndsWith(".html") Or e.Node.Text.EndsWith(".htm") Or e.Node.Text.EndsWith(".css") Or e.Node.Text.EndsWith(".js") Or e.Node.Text.EndsWith(".php") Or e.Node.Text.EndsWith(".txt") Or e.Node.Text.EndsWith(".asp") Or e.Node.Text.EndsWith(".json") Or e.Node.Text.EndsWith(".manifest") Or e.Node.Text.EndsWith(".xml") Then
                        ' currentfile is set before the text is replaced, so any save raised by
                        ' the text change writes to this file and not the previous one.
                        currentfile = n.myfullpath
                        If currentfile.EndsWith(".html") Or currentfile.EndsWith(".htm") Then
                            lasthtml = currentfile
                            UpdateBrowsers()
                        End If
                        htmltb.Text = File.ReadAllText(n.myfullpath)
                        htmltb.BringToFront()
                    Else
                        If MsgBox("This file is not normally edited manually edited! Would you like to edit it anyway (beware if anything gets corrupted)?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                            currentfile = n.myfullpath
                            If currentfile.EndsWith(".html") Or currentfile.EndsWith(".htm") Then
                                lasthtml = currentfile
                                UpdateBrowsers()
                            End If
                            htmltb.Text = File.ReadAllText(n.myfullpath)
                            htmltb.BringToFront()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a file on behalf of other code. If reading fails, currentfile is restored, so later
    ''' edits keep saving to the file that was open before.
    ''' </summary>
    Public Sub EditFile(path As String)
        Dim lastfile As String = currentfile
        Try
            currentfile = path
            If currentfile.EndsWith(".html") Or currentfile.EndsWith(".htm") Then
                lasthtml = currentfile
                UpdateBrowsers()
            End If
            htmltb.Text = File.ReadAllText(path)
        Catch ex As Exception
            currentfile = lastfile
        End Try
    End Sub

    ''' <summary>
    ''' Every change writes the whole buffer to disk and refreshes the previews. If the folder or
    ''' the file is gone, the user is told and this editor's own tab is closed through myfrm and
    ''' mytab instead.
    ''' </summary>
    Private Sub htmltb_TextChanged(sender As Object, e As FastColoredTextBoxNS.TextChangedEventArgs) Handles htmltb.TextChanged
        If Not String.IsNullOrWhiteSpace(currentfile) Then
            If Directory.Exists(dirpath) And File.Exists(currentfile) Then
                savestat.Text = "Saving..."
                savestat.ForeColor = Color.DimGray
                File.WriteAllText(currentfile, htmltb.Text)
                UpdateBrowsers()
                ' This busy-waits for about 150 ms while pumping messages, so "Saving..." is
                ' painted before it is replaced.
                Dim sw As Stopwatch = Stopwatch.StartNew()
                While sw.ElapsedMilliseconds <= 150
                    Application.DoEvents()
                End While
                savestat.ForeColor = Color.DodgerBlue
                savestat.Text = "Website saved!"
            Else
                MainForm.NotifyUser("This website has been deleted outside of CodeLab and cannot be saved! You might be able to find it in the Recycle Bin", SystemIcons.Information.ToBitmap(), Nothing, "")
                myfrm.RemoveTab(mytab)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while lasthtml is blank. Both browsers load the page from its local path. The
    ''' cache is cleared so the freshly written file is read again. When the browser already shows
    ''' that page, setting the same Source would not reload it, so Reload(True) is used instead.
    ''' </summary>
    Public Sub UpdateBrowsers()
        If Not String.IsNullOrWhiteSpace(lasthtml) Then
            iebrowser.Navigate(lasthtml)
            chromebrowser.WebSession.ClearCache()
            If Not chromebrowser.Source = New Uri(lasthtml) Then
                chromebrowser.Source = New Uri(lasthtml)
            Else
                chromebrowser.Reload(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The file panel is fixed, so it grows with the font as the controls on it do: a font 7/6 as
    ''' wide turns 180 pixels into 210.
    ''' </summary>
    Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
        MyBase.ScaleControl(factor, specified)
        SplitContainer1.SplitterDistance = CInt(SplitContainer1.SplitterDistance * factor.Width)
    End Sub

    ''' <summary>
    ''' When placed in a tab, the tab is titled with the folder's last path segment; the DirectCast
    ''' expects the parent to be a TabPage.
    ''' </summary>
    Private Sub WebsiteEditor_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        If Not String.IsNullOrWhiteSpace(dirpath) Then
            DirectCast(Me.Parent, TabPage).Text = dirpath.Substring(dirpath.LastIndexOfAny({"\"c, "/"c}) + 1)
        End If
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        ' The close button removes the hosting tab through the parent form.
        DirectCast(Me.ParentForm, MainForm).RemoveTab(DirectCast(Me.Parent, TabPage))
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Rebuilds with the new filter without forcing the first file, though the folder pass may
        ' still select an index page.
        GetAllFiles(False)
    End Sub

    Private Sub AddNewFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewFileToolStripMenuItem.Click
        AddFileRoot()
    End Sub

    ''' <summary>
    ''' Each picked file is copied into the site root under the typed base name plus its original
    ''' extension. Picking "C:\pics\logo.png" and typing "banner" writes dirpath\banner.png. A name
    ''' containing a dot is refused and only that file is skipped, while a blank or cancelled name
    ''' skips it silently.
    ''' </summary>
    Private Sub AddExistingFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddExistingFileToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ofd.Multiselect = True
        If ofd.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            For Each filepath As String In ofd.FileNames
                Dim name As String = InputBox("What do you want to name this file (" & filepath & ")? (Do NOT include the file extension (.html, .png, etc.))!", filepath.Substring(filepath.LastIndexOfAny({"\"c, "/"c}) + 1))
                Dim ext As String = Path.GetExtension(filepath)
                If Not String.IsNullOrWhiteSpace(name) Then
                    Try
                        If name.Contains(".") Then
                            MainForm.NotifyUser("The file (" & filepath & ") couldn't be copied into your website! Next time, try a different name and make sure you do not include the file extension!", My.Resources.copy, Nothing, "")
                            Continue For
                        End If
                        ' WriteAllBytes replaces any existing file of that name.
                        File.WriteAllBytes(Path.Combine(dirpath, name & ext), File.ReadAllBytes(filepath))
                    Catch ex As Exception
                        MainForm.NotifyUser("The file (" & filepath & ") couldn't be copied into your website! Next time, try a different name and make sure you do not include the file extension!", My.Resources.copy, Nothing, "")
                    End Try
                End If
            Next
        End If
        ' The tree is rebuilt even when the dialog was cancelled.
        GetAllFiles(False)
    End Sub

    Private Sub AddNewFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewFolderToolStripMenuItem.Click
        AddFolderRoot()
    End Sub

    ''' <summary>
    ''' Creates the folder directly under the site root only; an existing name produces a message
    ''' and nothing is created.
    ''' </summary>
    Public Sub AddFolderRoot()
        Dim name As String = InputBox("What do you want to name the folder?")
        If Not String.IsNullOrWhiteSpace(name) Then
            If Not Directory.Exists(Path.Combine(dirpath, name)) Then
                Directory.CreateDirectory(Path.Combine(dirpath, name))
                GetAllFiles(False)
            Else
                MsgBox("This folder name already exists!")
            End If
        End If
    End Sub

    Public Sub AddFileRoot()
        ' The modal dialog receives the root path and this editor, and it is disposed once it
        ' closes.
        Dim newfile As New AddFile(dirpath, Me)
        newfile.ShowDialog()
        newfile.Dispose()
    End Sub

    Private Sub ExButton3_Click_2(sender As Object, e As EventArgs) Handles ExButton3.Click
        AddFolderRoot()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Refresh rebuilds the tree from disk without forcing the first file.
        GetAllFiles(False)
    End Sub
End Class
