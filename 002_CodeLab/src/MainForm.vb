Imports System.IO
Imports System.Net
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Drawing.Drawing2D
''' <summary>
''' The shared NotifyUser methods reach Controls, logo and MyNotifications through the default
''' instance MainForm, so notification bars always appear on that instance.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' Root of all projects. Each project is a subfolder named after the project and holds an empty
    ''' &lt;name&gt;.wbs marker file, which the open dialog filters on.
    ''' </summary>
    Public Shared MainDirPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\My CodeLab Websites"
    Public Shared FTPDirPath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\CodeLab_Config\ftp"

    Public Shared NL As String = Environment.NewLine
    ''' <summary>
    ''' Template for a new index.html. It links main.css, favicon.ico and script.js, which
    ''' AddBlankProject writes beside it. AddExtension removes the script tag by exact text match,
    ''' so editing that tag here also changes what AddExtension can strip.
    ''' </summary>
    Public Shared DefaultHTML As String = "<!DOCTYPE html>" & NL & "<html>" & NL & "<head>" & NL & "   <title>Untitled</title>" & NL & "   <link rel=""stylesheet"" type=""text/css"" href=""main.css""/>" & NL & "<link rel=""shortcut icon"" type=""image/icon"" href=""favicon.ico""/>" & NL & "    <script src=""script.js""></script>" & NL & "</head>" & NL & NL & NL & "<body>" & NL & "</body>" & NL & "</html>"
    Public Shared DefaultCSS As String = "/*Main Styling Sheet*/" & NL & NL & "* {" & NL & "font-family:verdana;" & NL & "}"
    Public Shared DefaultJS As String = "/*Main Script File*/"

    ''' <summary>
    ''' Visible notification bars, newest at index 0. NotifyUser keeps at most three and compares
    ''' new text only against index 0.
    ''' </summary>
    Public MyNotifications As New List(Of NotificationBar)

    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        MenuStrip1.Renderer = New CustomRender
        MenuStrip1.ForeColor = ContrastColor(Me.BackColor)
        mytab.TabPages.Clear()

        ' Only the first argument is used. A .wbs file opens its folder as a project, and a page,
        ' style or script file opens its folder and then selects that file. The EndsWith checks
        ' are case-sensitive, so "INDEX.HTML" or any other extension is ignored.
        If My.Application.CommandLineArgs.Count > 0 Then
            If My.Application.CommandLineArgs(0).EndsWith(".wbs") Then
                OpenWebsite(Path.GetDirectoryName(My.Application.CommandLineArgs(0)))
            ElseIf My.Application.CommandLineArgs(0).EndsWith(".html") Or My.Application.CommandLineArgs(0).EndsWith(".htm") Or My.Application.CommandLineArgs(0).EndsWith(".css") Or My.Application.CommandLineArgs(0).EndsWith(".js") Then
                OpenFile(My.Application.CommandLineArgs(0))
            End If
        End If
        ' Runs after opening any command-line project, which uses the argument's own folder and so
        ' does not need this root to exist yet.
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\My CodeLab Websites") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\My CodeLab Websites")
        End If
        ' With no tabs open, this shows the splash panel and hides the Test, Project and Edit
        ' menus.
        ResizeTabs()
        ' A renderer crash raises ShuttingDown, and OnShutDown cancels it and reloads every tab.
        AddHandler WebCore.ShuttingDown, AddressOf OnShutDown
        ' The request in CheckForUpdates is synchronous, so Load waits until it answers or fails.
        CheckForUpdates()
    End Sub

    Public Sub AddBlankProject()
        Dim name As String
' The Namer label is the retry point, reached again after a duplicate name or a failed
' CreateDirectory. An empty result, which includes pressing Cancel, ends the method without
' creating anything.
Namer:  name = InputBox("What do you want to name your website?", "CodeLab", "My Website")
        If name = "" Then Exit Sub
        ' Removing backslashes keeps the project one folder deep, e.g. "a\b" becomes "ab". Other
        ' characters that are invalid in paths make CreateDirectory throw, and the user is asked
        ' again.
        name = name.Replace("\", "")
        If Directory.Exists(MainDirPath & "\" & name) Then
            MsgBox("You already have a Website by this name. Please choose a different name or go to the Website Manager to delete it!")
            GoTo Namer
        End If
        Try
            Directory.CreateDirectory(MainDirPath & "\" & name)
        Catch ex As Exception
            MsgBox("The website could not be created due to this error: " & vbNewLine & vbNewLine & ex.Message)
            GoTo Namer
        End Try
        ' The project starts with the three files the HTML template links to, plus the empty .wbs
        ' marker.
        File.WriteAllText(MainDirPath & "\" & name & "\" & "index.html", DefaultHTML)
        File.WriteAllText(MainDirPath & "\" & name & "\" & "main.css", DefaultCSS)
        File.WriteAllText(MainDirPath & "\" & name & "\" & "script.js", DefaultJS)
        File.WriteAllText(MainDirPath & "\" & name & "\" & name & ".wbs", "")
        ' The icon is a clone of the embedded resource, written next to index.html as favicon.ico
        ' to match the template's link.
        My.Resources.codelab_icon.Clone.Save((MainDirPath & "\" & name & "\favicon.ico").Replace("\", Path.DirectorySeparatorChar), Imaging.ImageFormat.Icon)
        Dim tp As New TabPage(name)
        ' An empty type string tells the editor that this is a plain website and not an extension.
        tp.Controls.Add(New CodeLab.WebsiteEditor(Me, tp, MainDirPath & "\" & name, "") With {.Dock = DockStyle.Fill})

        ' Adding the page raises mytab.ControlAdded, which calls ResizeTabs before the new tab is
        ' selected.
        mytab.TabPages.Add(tp)
        mytab.SelectedTab = tp
    End Sub
    Public Sub AddNewProjectFromTheme()

    End Sub
    Public Sub AddExtension()
        Dim name As String
' Same naming loop as AddBlankProject. The folder is created before the type is chosen.
Namer:  name = InputBox("What do you want to name your extension?", "CodeLab", "My Extension")
        If name = "" Then Exit Sub
        name = name.Replace("\", "")
        If Directory.Exists(MainDirPath & "\" & name) Then
            MsgBox("You already have a project by this name. Please choose a different name or go to the Website Manager to delete it!")
            GoTo Namer
        End If
        Try
            Directory.CreateDirectory(MainDirPath & "\" & name)
        Catch ex As Exception
            MsgBox("The extension could not be created due to this error: " & vbNewLine & vbNewLine & ex.Message)
            GoTo Namer
        End Try
        ' The chooser's type value picks the template: 0 is a popup extension with popup.html,
        ' options.html and main.css; 1 is a content script; 2 is a background script. Any other
        ' value writes no template files but still writes the markers below.
        Dim vset As New ExtensionTypeChooser
        Dim type As String = ""
        If vset.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Select Case vset.type
                Case 0
                    type = "popup"
                    File.WriteAllText(MainDirPath & "\" & name & "\" & "popup.html", DefaultHTML.Replace("<script src=""script.js""></script>", ""))
                    File.WriteAllText(MainDirPath & "\" & name & "\" & "options.html", DefaultHTML.Replace("<script src=""script.js""></script>", ""))
                    File.WriteAllText(MainDirPath & "\" & name & "\" & "main.css", DefaultCSS)
                    ' Line index 3 of info.txt holds the type, which OpenWebsite and the external
                    ' preview read. For popups, line index 4 holds "300,300", which
                    ' ExternalPreviewToolStripMenuItem_Click splits into the preview width and
                    ' height.
                    File.WriteAllText(MainDirPath & "\" & name & "\info.txt", name & Environment.NewLine & "My Description goes here!" & Environment.NewLine & "image.png" & Environment.NewLine & "popup" & Environment.NewLine & "300,300")
                Case 1
                    type = "js"
                    File.WriteAllText(MainDirPath & "\" & name & "\" & "script.js", DefaultJS)
                    File.WriteAllText(MainDirPath & "\" & name & "\info.txt", name & Environment.NewLine & "My Description goes here!" & Environment.NewLine & "image.png" & Environment.NewLine & "js")
                Case 2
                    type = "bg"
                    File.WriteAllText(MainDirPath & "\" & name & "\" & "bg-script.js", DefaultJS)
                    File.WriteAllText(MainDirPath & "\" & name & "\info.txt", name & Environment.NewLine & "My Description goes here!" & Environment.NewLine & "image.png" & Environment.NewLine & "bg")
            End Select
            File.WriteAllText(MainDirPath & "\" & name & "\" & name & ".wbs", "")
            ' The .abext file is what marks the folder as an extension. OpenWebsite, the Project
            ' menu and the external preview all detect extensions only by its presence.
            File.WriteAllText(MainDirPath & "\" & name & "\" & name & ".abext", "")
            My.Resources.MelvaTra_Extensionicon.Clone.Save((MainDirPath & "\" & name & "\" & "image.png").Replace("\", Path.DirectorySeparatorChar))
            Dim tp As New TabPage(name)
            tp.Controls.Add(New CodeLab.WebsiteEditor(Me, tp, MainDirPath & "\" & name, type) With {.Dock = DockStyle.Fill})

            mytab.TabPages.Add(tp)
            mytab.SelectedTab = tp
        Else
            ' Cancelling the type leaves no empty folder that would take the name.
            Directory.Delete(MainDirPath & "\" & name)
        End If

    End Sub
    ''' <summary>
    ''' The argument must be a full file path. OpenWebsite opens its folder and selects the new tab,
    ''' so SelectedWebsiteTab is that project when EditFile runs.
    ''' </summary>
    Public Sub OpenFile(Optional ByVal file As String = "")
        OpenWebsite(Path.GetDirectoryName(file))
        SelectedWebsiteTab.EditFile(file)
    End Sub

    ''' <summary>
    ''' The parameter is a project folder path, not a file. The tab title shows that full path.
    ''' </summary>
    Public Sub OpenWebsite(Optional ByVal file As String = "")


        Dim tp As New TabPage(file)
        Dim extensiontype As String = ""
        ' Looks for a .abext file and, on the first one found, reads the type from line index 3 of
        ' info.txt. If info.txt is missing or has fewer than four lines, ReadAllLines or the index
        ' throws here and no tab is added. A blank type line leaves the type empty, as for a
        ' website.
        For i = 0 To Directory.GetFiles(file).Length - 1
            If Directory.GetFiles(file)(i).EndsWith(".abext") Then
                If String.IsNullOrWhiteSpace(System.IO.File.ReadAllLines(file & "\info.txt")(3)) Then Exit For
                extensiontype = System.IO.File.ReadAllLines(file & "\info.txt")(3)
                MsgBox(extensiontype)
                Exit For
            End If
        Next
        ' The new tab is built the same way as in AddBlankProject and AddExtension, so Controls(0)
        ' is always a WebsiteEditor.
        tp.Controls.Add(New WebsiteEditor(Me, tp, file, extensiontype) With {.Dock = DockStyle.Fill})

        mytab.TabPages.Add(tp)
        mytab.SelectedTab = tp

    End Sub
    Public Sub RemoveTab(ByVal tp As TabPage)
        ' Focus leaves the page first, so that removing it moves no focus through the tabs.
        ActiveControl = mytab
        mytab.TabPages.Remove(tp)
        ResizeTabs()
    End Sub
    ''' <summary>
    ''' While all tabs fit at 150 pixels, they keep that width and the new-tab button sits just
    ''' after the last one. Example: Width 1000, logo 200 and button 30 leave 760 pixels. Three tabs
    ''' need 450, which fits, so the button goes to x = 448. Six tabs need 900, which does not fit,
    ''' so each tab gets 756 / 6 = 126 pixels and the button is pinned near the logo.
    ''' </summary>
    Public Sub ResizeTabs()
        If mytab.TabPages.Count * 150 < Me.Width - logo.Width - ntbutton.Width - 10 Then
            ntbutton.Location = New Point(mytab.TabPages.Count * 150 - 2, 28)
            mytab.ItemSize = New Size(150, 27)
        Else
            ntbutton.Location = New Point(Me.Width - logo.Width - 14 - ntbutton.Width, 28)
            ' The division gives a Double, which is converted implicitly when the Size is built. A
            ' share below one pixel is raised to a width of 1.
            If (Me.Width - logo.Width - 14 - ntbutton.Width) / mytab.TabCount < 1 Then
                mytab.ItemSize = New Size(1, 27)
            Else
                mytab.ItemSize = New Size((Me.Width - logo.Width - 14 - ntbutton.Width) / mytab.TabCount, 27)
            End If
        End If
        ' The Test, Project and Edit handlers call SelectedWebsiteTab without a check, so those
        ' menus are hidden while no tab exists.
        If mytab.TabCount = 0 Then
            splashmain.Visible = True
            TestToolStripMenuItem.Visible = False
            ProjectToolStripMenuItem.Visible = False
            EditToolStripMenuItem.Visible = False
        Else
            splashmain.Visible = False
            TestToolStripMenuItem.Visible = True
            ProjectToolStripMenuItem.Visible = True
            EditToolStripMenuItem.Visible = True
        End If
    End Sub

    Private Sub ntbutton_Click(sender As System.Object, e As System.EventArgs) Handles ntbutton.Click
        ' PointToScreen converts the form-relative point just under the button into screen
        ' coordinates for the context menu.
        ContextMenuStrip1.Show(Me.PointToScreen(New Point(ntbutton.Location.X, ntbutton.Height + ntbutton.Location.Y)))
    End Sub

    ''' <summary>
    ''' TabPages.Add adds the page as a child control of mytab, so this event reruns the layout
    ''' after every new tab.
    ''' </summary>
    Private Sub mytab_ControlAdded(sender As System.Object, e As System.Windows.Forms.ControlEventArgs) Handles mytab.ControlAdded
        ResizeTabs()
    End Sub

    Private Sub MainForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ResizeTabs()
        ' Centres the splash panel on the form, shifted 5 pixels left and 60 pixels up.
        splash.Location = New Point(Me.Width / 2 - splash.Width / 2 - 5, Me.Height / 2 - splash.Height / 2 - 60)
    End Sub

    Private Sub FromThemeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FromThemeToolStripMenuItem.Click
        AddNewProjectFromTheme()
    End Sub

    Private Sub BlankToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BlankToolStripMenuItem.Click
        AddBlankProject()
    End Sub

    Private Sub createpb_Click(sender As System.Object, e As System.EventArgs) Handles createpb.Click
        Dim ntd As New NewProjDialog
        If ntd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' Type 0 of the new-project dialog means a plain website. Any other value starts the
            ' extension flow.
            If ntd.type = 0 Then
                AddBlankProject()
            Else
                AddExtension()
            End If
        End If
    End Sub

    Private Sub WebsiteProjectToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebsiteProjectToolStripMenuItem.Click
        OpenWebsiteManager()
    End Sub

    Public Sub ShowOpenWebsiteDialog()
        Dim ofd As New OpenFileDialog
        ofd.Multiselect = False
        ofd.Filter = "CodeLab Website File (*.wbs)|*.wbs"
        ofd.InitialDirectory = MainDirPath
        If ofd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' The chosen .wbs file only identifies the project. Its folder is what gets opened.
            OpenWebsite(Path.GetDirectoryName(ofd.FileName))
        End If
    End Sub

    Private Sub openpb_Click(sender As System.Object, e As System.EventArgs) Handles openpb.Click
        OpenWebsiteManager()
    End Sub

    Public Sub OnShutDown(sender As Object, e As CoreShutdownEventArgs)
        ' Cancelling the WebCore shutdown keeps the renderers alive, so each tab's browser can be
        ' reloaded instead of the app losing its previews.
        e.Cancel = True
        NotifyUser("The WebKit renderers have crashed and will attempt to reload!", My.Resources.nuclear)
        For Each tabs As TabPage In mytab.TabPages
            ' Casts Controls(0) of every tab to WebsiteEditor, which holds because every tab is
            ' created by OpenWebsite or the two create methods.
            CType(tabs.Controls(0), WebsiteEditor).chromebrowser.Reload(True)
        Next
    End Sub

    Private Sub BlankProjectToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BlankProjectToolStripMenuItem.Click
        AddBlankProject()
    End Sub

    Private Sub WithTridenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WithTridenToolStripMenuItem.Click
        ' With no tab selected, SelectedTab is Nothing and the cast throws. The empty Catch makes
        ' the click do nothing, and the same pattern covers the forwarding handlers below.
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).iebrowser.BringToFront()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TestInChromeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TestInChromeToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).chromebrowser.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebsiteManagerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WebsiteManagerToolStripMenuItem.Click
        OpenWebsiteManager()
    End Sub

    Public Sub OpenWebsiteManager()
        Dim wman As Website_Manager = Nothing
        ' Looks up an open manager by form name and reuses it, so repeated clicks bring back one
        ' window instead of opening more.
        For Each frm As Form In Application.OpenForms
            If frm.Name = "Website_Manager" Then
                wman = DirectCast(frm, Website_Manager)
                Exit For
            End If
        Next
        If wman Is Nothing Then
            wman = New Website_Manager
        End If
        wman.Show()
        wman.BringToFront()
    End Sub

    Public Sub OpenFTPManager()
        Dim fman As FTPSiteManager = Nothing
        ' Same single-window lookup as OpenWebsiteManager, keyed on the form name
        ' "FTPSiteManager".
        For Each frm As Form In Application.OpenForms
            If frm.Name = "FTPSiteManager" Then
                fman = DirectCast(frm, FTPSiteManager)
                Exit For
            End If
        Next
        If fman Is Nothing Then
            fman = New FTPSiteManager
        End If
        fman.Show()
        fman.BringToFront()
    End Sub


    Private Sub Label1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint
        ' Draws a one-pixel silver line along the label's bottom edge. Height - 1 is the last
        ' visible row.
        e.Graphics.DrawLine(Pens.Silver, 0, Label1.Height - 1, Label1.Width, Label1.Height - 1)
    End Sub

    Private Sub NewFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewFileToolStripMenuItem.Click
        Try
            ' Clicking the editor's own menu item runs its handler, so the file, folder and edit
            ' logic exists only in WebsiteEditor.
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).AddNewFileToolStripMenuItem.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExistingFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExistingFileToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).AddExistingFileToolStripMenuItem.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NewFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewFolderToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).AddNewFolderToolStripMenuItem.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FindAndReplaceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindAndReplaceToolStripMenuItem.Click
        Try
            ' htmltb is the selected editor's text box. Find, replace, indent, clipboard, undo and
            ' redo all act on it.
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.ShowReplaceDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.ShowFindDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub IncreaseIndentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IncreaseIndentToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.IncreaseIndent()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DecreaseIndentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DecreaseIndentToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.DecreaseIndent()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.Cut()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.Copy()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.Paste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.Undo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        Try
            CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor).htmltb.Redo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddBookmarkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddBookmarkToolStripMenuItem.Click

    End Sub

    Public ReadOnly Property SelectedWebsiteTab As WebsiteEditor
        Get
            ' Returns Nothing when no tab is open. Callers that use the result directly are
            ' reachable only from menus that ResizeTabs hides at zero tabs.
            If mytab.TabCount > 0 Then
                Return CType(mytab.SelectedTab.Controls(0), CodeLab.WebsiteEditor)
            End If
            Return Nothing
        End Get
    End Property

    Private Sub splash_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles splash.Paint
        ' The -1 keeps the rectangle's right and bottom edges inside the panel.
        e.Graphics.DrawRectangle(Pens.Silver, 0, 0, splash.Width - 1, splash.Height - 1)
    End Sub

    Private Sub MelvaTrarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MelvaTrarToolStripMenuItem.Click
        Try
            Process.Start("C:\MelvaTra\MelvaTra.exe", "file:///" & SelectedWebsiteTab.lasthtml.Replace(" ", "%20").Replace("\", "/"))
        Catch ex As Exception
            Dim result As MsgBoxResult = MsgBox("MelvaTra could not be found on this computer! Would you like to install it?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
            If result = MsgBoxResult.Yes Then
                Process.Start("http://downloads.example/browser")
            End If
        End Try
    End Sub

    Private Sub GoogleChromeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GoogleChromeToolStripMenuItem.Click
        Try
            ' Passes the plain path with only spaces encoded, not a file URL.
            Process.Start("chrome.exe", SelectedWebsiteTab.lasthtml.Replace(" ", "%20"))
        Catch ex As Exception
            MsgBox("Chrome could not be found. Please install it if you wish to test with it!")
        End Try
    End Sub

    Private Sub InternetExplorerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InternetExplorerToolStripMenuItem.Click
        ' Uses the same file URL form as the handler above.
        Process.Start("iexplore.exe", "file:///" & SelectedWebsiteTab.lasthtml.Replace(" ", "%20").Replace("\", "/"))
    End Sub

    Private Sub MelvaTraExtensionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MelvaTraExtensionToolStripMenuItem.Click
        AddExtension()
    End Sub

    Private Sub projectToolStripMenuItem_DropDownOpening(sender As Object, e As System.EventArgs) Handles ProjectToolStripMenuItem.DropDownOpening
        ' Stops at the first file whose lower-cased name contains ".abext" and enables the items.
        ' Each non-matching file before it disables them. In an empty folder the loop never runs,
        ' and the items keep whatever state they had before.
        For i = 0 To Directory.GetFiles(SelectedWebsiteTab.dirpath).Length - 1
            If Directory.GetFiles(SelectedWebsiteTab.dirpath)(i).ToLower.Contains(".abext") Then
                EditExtensionInfoToolStripMenuItem1.Enabled = True
                ExportExtensionToolStripMenuItem.Enabled = True
                Exit For
            Else

                EditExtensionInfoToolStripMenuItem1.Enabled = False
                ExportExtensionToolStripMenuItem.Enabled = False
            End If
        Next
    End Sub

    Private Sub EditExtensionInfoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditExtensionInfoToolStripMenuItem1.Click
        ' The dialog is modal. It is disposed after it closes because ShowDialog does not dispose
        ' it.
        With New ExtensionInfo(SelectedWebsiteTab.dirpath, SelectedWebsiteTab.extensiontype)
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ExternalPreviewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExternalPreviewToolStripMenuItem.Click
        ' Only a selected file ending in ".html" can be previewed, so ".htm" files are refused
        ' here.
        If String.IsNullOrWhiteSpace(SelectedWebsiteTab.lasthtml) Or Not SelectedWebsiteTab.lasthtml.EndsWith(".html") Then
            MsgBox("You must select an HTML file before running the external preview!")
            Exit Sub
        End If
        Dim Extension As Boolean
        ' Same .abext detection as the Project menu. The variable starts False, so an empty folder
        ' counts as a website.
        For i = 0 To Directory.GetFiles(SelectedWebsiteTab.dirpath).Length - 1
            If Directory.GetFiles(SelectedWebsiteTab.dirpath)(i).ToLower.Contains(".abext") Then
                Extension = True
                Exit For
            Else

                Extension = False
            End If
        Next
        If Extension Then
            Dim extsize As Drawing.Size
            ' For popups, line index 4 of info.txt, e.g. "300,300", gives Width 300 and Height 300
            ' through implicit string-to-integer conversion. Other extension types leave extsize
            ' at 0x0.
            If File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(3) = "popup" Then
                extsize.Width = File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(4).Split(",")(0)
                extsize.Height = File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(4).Split(",")(1)
            End If
            ' A single ExternalPreview window is reused. It is found by form name and given the
            ' new page, or created if none is open.
            If Not Application.OpenForms("ExternalPreview") Is Nothing Then
                CType(Application.OpenForms("ExternalPreview"), ExternalPreview).UpdatePage(SelectedWebsiteTab.lasthtml, extsize)
                Application.OpenForms("ExternalPreview").Show()
                Application.OpenForms("ExternalPreview").BringToFront()
            Else
                Dim ep As New ExternalPreview(SelectedWebsiteTab.lasthtml, extsize)
                ep.Show()
                ep.BringToFront()
            End If
        Else

            If Not Application.OpenForms("ExternalPreview") Is Nothing Then
                ' Nothing passed for a Size structure is its default, 0x0, the same size non-popup
                ' extensions send.
                CType(Application.OpenForms("ExternalPreview"), ExternalPreview).UpdatePage(SelectedWebsiteTab.lasthtml, Nothing)
                Application.OpenForms("ExternalPreview").Show()
                Application.OpenForms("ExternalPreview").BringToFront()
            Else
                Dim ep As New ExternalPreview(SelectedWebsiteTab.lasthtml, Nothing)
                ep.Show()
                ep.BringToFront()
            End If
        End If
    End Sub

    Private Sub RunInToolStripMenuItem_DropDownOpening(sender As Object, e As System.EventArgs) Handles RunInToolStripMenuItem.DropDownOpening
        ' With no HTML file selected, every entry is hidden so the submenu opens empty.
        ' TestToolStripMenuItem_DropDownOpening makes them visible again each time the parent
        ' opens, so the check runs afresh next time.
        If String.IsNullOrWhiteSpace(SelectedWebsiteTab.lasthtml) Or Not SelectedWebsiteTab.lasthtml.EndsWith(".html") Then
            MsgBox("You must select an HTML file before running the external preview!")
            For Each tsi As ToolStripItem In RunInToolStripMenuItem.DropDownItems
                tsi.Visible = False
            Next
            SelectedWebsiteTab.Focus()
        Else
            For Each tsi As ToolStripItem In RunInToolStripMenuItem.DropDownItems
                tsi.Visible = True
            Next
        End If
    End Sub

    Private Sub TestToolStripMenuItem_DropDownOpening(sender As Object, e As System.EventArgs) Handles TestToolStripMenuItem.DropDownOpening
        For Each tsi As ToolStripItem In RunInToolStripMenuItem.DropDownItems
            tsi.Visible = True
        Next
    End Sub

    Private Sub MelvaTraAppToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MelvaTraAppToolStripMenuItem.Click
        ' A new app-creation window opens on every click; no existing one is looked up.
        Dim ac As New AppCreator.AppCreateForm
        ac.Show()
        ac.BringToFront()
    End Sub

    Private Sub FirefoxToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FirefoxToolStripMenuItem.Click
        Try
            Process.Start("firefox.exe", SelectedWebsiteTab.lasthtml.Replace(" ", "%20"))
        Catch ex As Exception
            MsgBox("Firefox could not be found. Please install it if you wish to test with it!")
        End Try
    End Sub

    Private Sub InsertElementToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InsertElementToolStripMenuItem.Click
        With New InsertElement(SelectedWebsiteTab.dirpath)
            .ShowDialog()
            .BringToFront()
            .Dispose()
        End With
    End Sub

    Private Sub ToMelvaTraToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ToMelvaTraToolStripMenuItem.Click
        ' Installation needs the target browser's config folder under the user's local AppData.
        ' The extension's folder name there comes from line index 0 of info.txt.
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config") Then
            MsgBox("MelvaTra is not installed!")
            Exit Sub
        End If
        Try
            ' An installed extension with the same name is deleted recursively only after the user
            ' agrees. Answering No leaves it untouched and stops the install.
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config" & "\extensions\" & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0)) Then
                Dim ask As MsgBoxResult = MsgBox("You already have installed an extension by the name " & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0) & "! Would you like to replace it?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If ask = MsgBoxResult.No Then
                    Exit Sub
                End If
                Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config" & "\extensions\" & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0), True)
            End If
            ' The project folder is zipped into <name>.zip inside the extensions folder and then
            ' extracted beside it into <name>. The zip file stays there afterwards.
            Using zip1 As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile()
                zip1.AddDirectory(SelectedWebsiteTab.dirpath)
                Try
                    ' A failed save shows the full exception and returns before any extraction is
                    ' attempted.
                    zip1.Save(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config" & "\extensions\" & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0) & ".zip")
                Catch ex As Exception
                    MsgBox("The extension could not be copied due to this error: " & vbNewLine & vbNewLine & ex.ToString)
                    Return
                End Try
            End Using
            Using zip As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config" & "\extensions\" & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0) & ".zip")
                Try
                    zip.ExtractAll(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config" & "\extensions\" & File.ReadAllLines(SelectedWebsiteTab.dirpath & "\info.txt")(0))
                    NotifyUser("The extension was extracted successfully!", My.Resources.puzzle)
                    Try
                        ' Starts the browser after extraction. If it cannot start, a notification
                        ' offers a download button whose action opens the download page.
                        Process.Start("C:\MelvaTra\MelvaTra.exe")
                    Catch ex As Exception
                        NotifyUser("MelvaTra could not be opened! Check that it is installed on your computer!", My.Resources.MelvaTra, Sub()
                                                                                                                                           Process.Start("http://downloads.example/browser")
                                                                                                                                       End Sub, "Download MelvaTra")
                    End Try
                Catch ex As Exception
                    MsgBox("The extension could not be copied due to this error: " & vbNewLine & vbNewLine & ex.ToString)
                    Return
                End Try
            End Using
        Catch ex As Exception
            MsgBox("Your extension could not be copied! Please make sure MelvaTra is closed and try again!")
        End Try
    End Sub

    Private Sub towebstoretoolstripitem_Click(sender As System.Object, e As System.EventArgs) Handles towebstoretoolstripitem.Click
        ' The whole project folder is zipped to latestexport.zip in the application folder, and
        ' that path is handed to the Credentials window.
        Using zip1 As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile()
            zip1.AddDirectory(SelectedWebsiteTab.dirpath)
            Try
                zip1.Save(Application.StartupPath & "\latestexport.zip")
                Dim vc As New Credentials(Application.StartupPath & "\latestexport.zip")
                vc.Show()
                vc.BringToFront()
            Catch ex As Exception
                MsgBox("The extension could not be exported due to this error: " & vbNewLine & vbNewLine & ex.ToString)
                Return
            End Try
        End Using
    End Sub

    Private Sub ProjectFromThemeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProjectFromThemeToolStripMenuItem.Click
        MsgBox("Sorry, but themes are currently under development! Please contact MelvaTra Technologies (feedback@mail.example) for suggestions or feedback!")
    End Sub

    Public Shared Sub NotifyUser(ByVal [text] As String, ByVal img As Image, Optional ByVal method As Action = Nothing, Optional ByVal b1text As String = "")
        ' Only the newest bar is compared, so the sequence A, A shows one bar while A, B, A shows
        ' three.
        If MainForm.MyNotifications.Count > 0 Then
            If MainForm.MyNotifications(0).Label1.Text = [text] Then
                Exit Sub 'If Last notification was the same as this one
            End If
        End If
        Dim nt As New NotificationBar([text], img, method, b1text)
        nt.Dock = DockStyle.Bottom
        ' The bar starts at height 0 and is then handed to Animate.
        nt.Height = 0
        nt.BackColor = SystemColors.Control
        ' At the cap of three, the oldest bar (index 2) is removed from the form and disposed
        ' before the new bar is inserted at index 0.
        If MainForm.MyNotifications.Count = 3 Then
            Dim nb As NotificationBar = MainForm.MyNotifications(2)
            MainForm.Controls.Remove(nb)
            MainForm.MyNotifications.RemoveAt(2)
            nb.Dispose()
        End If
        MainForm.Controls.Add(nt)
        MainForm.MyNotifications.Insert(0, nt)
        nt.BringToFront()
        nt.Animate()

        ' Brought to the front again so the logo stays above the newly added bar.
        MainForm.logo.BringToFront()

    End Sub
    ''' <summary>
    ''' Same dedupe, cap and placement as NotifyUser. The only difference is that arg is passed to
    ''' the bar along with a callback that accepts it.
    ''' </summary>
    Public Shared Sub NotifyUserWithArgument(ByVal [text] As String, ByVal img As Image, ByVal method As Action(Of Object), ByVal arg As Object, ByVal b1text As String)
        If MainForm.MyNotifications.Count > 0 Then
            If MainForm.MyNotifications(0).Label1.Text = [text] Then
                Exit Sub 'If Last notification was the same as this one
            End If
        End If
        Dim nt As New NotificationBar([text], img, method, b1text, arg)
        nt.Dock = DockStyle.Bottom
        nt.Height = 0
        nt.BackColor = SystemColors.Control
        If MainForm.MyNotifications.Count = 3 Then
            Dim nb As NotificationBar = MainForm.MyNotifications(2)
            MainForm.Controls.Remove(nb)
            MainForm.MyNotifications.RemoveAt(2)
            nb.Dispose()
        End If
        MainForm.Controls.Add(nt)
        MainForm.MyNotifications.Insert(0, nt)
        nt.BringToFront()
        nt.Animate()

        MainForm.logo.BringToFront()
    End Sub

    Private Sub AboutCodeLabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutCodeLabToolStripMenuItem.Click
        With New About
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Reads the text of the element with id "codelab-version" from the fetched page and compares
    ''' it to AppVersion as Version objects. Components compare numerically, so 1.10 is newer than
    ''' 1.9. A newer online version shows a notification whose button runs UpdateCodeLab. Any
    ''' failure, such as no network, a missing element or a badly formatted version, is silently
    ''' ignored.
    ''' </summary>
    Public Sub CheckForUpdates()
        Try
            Dim request As HttpWebRequest = WebRequest.Create("http://updates.example/projects.html")
            Using response As HttpWebResponse = request.GetResponse()
                Using stream = response.GetResponseStream
                    Using reader As New StreamReader(stream)
                        Dim html As String = reader.ReadToEnd
                        Dim doc As New HtmlAgilityPack.HtmlDocument
                        doc.LoadHtml(html)
                        Dim online As New Version(doc.GetElementbyId("codelab-version").InnerHtml)
                        Dim [mine] As New Version(AppVersion)
                        If online > [mine] Then
                            NotifyUser("CodeLab just got better! Click to the right to update!", My.Resources.codelab_icon, AddressOf UpdateCodeLab, "Update now!")
                        End If
                        Exit Sub
                    End Using
                End Using
            End Using
        Catch ex As System.Exception

        End Try

    End Sub

    Public Sub UpdateCodeLab()
        ' Removes any update.exe left in the application folder before the download dialog runs.
        If File.Exists(Application.StartupPath & "\update.exe") Then
            File.Delete(Application.StartupPath & "\update.exe")
        End If
        Dim update As New DLoadUpdate
        update.ShowDialog()
        update.Dispose()
    End Sub

    Private Sub FTPManagerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FTPManagerToolStripMenuItem.Click
        OpenFTPManager()
    End Sub
End Class
