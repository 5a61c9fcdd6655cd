<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlankProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectFromThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MelvaTraExtensionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MelvaTraAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncreaseIndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecreaseIndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddBookmarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveBookmarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindAndReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsertElementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExistingFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditExtensionInfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportExtensionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToMelvaTraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.towebstoretoolstripitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutCodeLabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.RunInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExternalPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BlankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.splash = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.orlab = New System.Windows.Forms.Label()
        Me.splashmain = New System.Windows.Forms.Panel()
        Me.ntbutton = New CodeLab.ExButton()
        Me.mytab = New CodeLab.CustomTabControl()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.openpb = New System.Windows.Forms.PictureBox()
        Me.createpb = New System.Windows.Forms.PictureBox()
        Me.TestInChromeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithTridenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MelvaTrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleChromeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirefoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FTPManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.splash.SuspendLayout()
        Me.splashmain.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.openpb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.createpb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ProjectToolStripMenuItem, Me.ViewToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(988, 27)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(44, 23)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlankProjectToolStripMenuItem, Me.ProjectFromThemeToolStripMenuItem, Me.ToolStripSeparator8, Me.MelvaTraExtensionToolStripMenuItem, Me.MelvaTraAppToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'BlankProjectToolStripMenuItem
        '
        Me.BlankProjectToolStripMenuItem.Name = "BlankProjectToolStripMenuItem"
        Me.BlankProjectToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.BlankProjectToolStripMenuItem.Text = "Blank Project"
        '
        'ProjectFromThemeToolStripMenuItem
        '
        Me.ProjectFromThemeToolStripMenuItem.Name = "ProjectFromThemeToolStripMenuItem"
        Me.ProjectFromThemeToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.ProjectFromThemeToolStripMenuItem.Text = "Project from Theme"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(212, 6)
        '
        'MelvaTraExtensionToolStripMenuItem
        '
        Me.MelvaTraExtensionToolStripMenuItem.Name = "MelvaTraExtensionToolStripMenuItem"
        Me.MelvaTraExtensionToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.MelvaTraExtensionToolStripMenuItem.Text = "MelvaTra Extension"
        '
        'MelvaTraAppToolStripMenuItem
        '
        Me.MelvaTraAppToolStripMenuItem.Name = "MelvaTraAppToolStripMenuItem"
        Me.MelvaTraAppToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.MelvaTraAppToolStripMenuItem.Text = "MelvaTra App"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteProjectToolStripMenuItem, Me.FileToolStripMenuItem1})
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'WebsiteProjectToolStripMenuItem
        '
        Me.WebsiteProjectToolStripMenuItem.Name = "WebsiteProjectToolStripMenuItem"
        Me.WebsiteProjectToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.WebsiteProjectToolStripMenuItem.Text = "Website Project"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.Enabled = False
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(182, 24)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(237, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(240, 24)
        Me.ToolStripMenuItem1.Text = "Files save automatically!"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator3, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator4, Me.IndentToolStripMenuItem, Me.BookmarksToolStripMenuItem, Me.ToolStripSeparator5, Me.FindToolStripMenuItem, Me.FindAndReplaceToolStripMenuItem, Me.ToolStripSeparator9, Me.InsertElementToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(47, 23)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(242, 6)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(242, 6)
        '
        'IndentToolStripMenuItem
        '
        Me.IndentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncreaseIndentToolStripMenuItem, Me.DecreaseIndentToolStripMenuItem})
        Me.IndentToolStripMenuItem.Name = "IndentToolStripMenuItem"
        Me.IndentToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.IndentToolStripMenuItem.Text = "Indent"
        '
        'IncreaseIndentToolStripMenuItem
        '
        Me.IncreaseIndentToolStripMenuItem.Name = "IncreaseIndentToolStripMenuItem"
        Me.IncreaseIndentToolStripMenuItem.Size = New System.Drawing.Size(288, 24)
        Me.IncreaseIndentToolStripMenuItem.Text = "Increase Indent          Tab"
        '
        'DecreaseIndentToolStripMenuItem
        '
        Me.DecreaseIndentToolStripMenuItem.Name = "DecreaseIndentToolStripMenuItem"
        Me.DecreaseIndentToolStripMenuItem.Size = New System.Drawing.Size(288, 24)
        Me.DecreaseIndentToolStripMenuItem.Text = "Decrease Indent         Shift+Tab"
        '
        'BookmarksToolStripMenuItem
        '
        Me.BookmarksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBookmarkToolStripMenuItem, Me.RemoveBookmarkToolStripMenuItem})
        Me.BookmarksToolStripMenuItem.Name = "BookmarksToolStripMenuItem"
        Me.BookmarksToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.BookmarksToolStripMenuItem.Text = "Bookmarks"
        Me.BookmarksToolStripMenuItem.Visible = False
        '
        'AddBookmarkToolStripMenuItem
        '
        Me.AddBookmarkToolStripMenuItem.Name = "AddBookmarkToolStripMenuItem"
        Me.AddBookmarkToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.AddBookmarkToolStripMenuItem.Text = "Add bookmark"
        '
        'RemoveBookmarkToolStripMenuItem
        '
        Me.RemoveBookmarkToolStripMenuItem.Name = "RemoveBookmarkToolStripMenuItem"
        Me.RemoveBookmarkToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.RemoveBookmarkToolStripMenuItem.Text = "Remove bookmark"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(242, 6)
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.FindToolStripMenuItem.Text = "Find"
        '
        'FindAndReplaceToolStripMenuItem
        '
        Me.FindAndReplaceToolStripMenuItem.Name = "FindAndReplaceToolStripMenuItem"
        Me.FindAndReplaceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.FindAndReplaceToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.FindAndReplaceToolStripMenuItem.Text = "Find and Replace"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(242, 6)
        '
        'InsertElementToolStripMenuItem
        '
        Me.InsertElementToolStripMenuItem.Name = "InsertElementToolStripMenuItem"
        Me.InsertElementToolStripMenuItem.Size = New System.Drawing.Size(245, 24)
        Me.InsertElementToolStripMenuItem.Text = "Insert Element"
        '
        'ProjectToolStripMenuItem
        '
        Me.ProjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFileToolStripMenuItem, Me.EditExtensionInfoToolStripMenuItem1, Me.ToolStripSeparator10, Me.ExportExtensionToolStripMenuItem})
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(67, 23)
        Me.ProjectToolStripMenuItem.Text = "Project"
        '
        'AddFileToolStripMenuItem
        '
        Me.AddFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFileToolStripMenuItem, Me.ExistingFileToolStripMenuItem, Me.ToolStripSeparator2, Me.NewFolderToolStripMenuItem})
        Me.AddFileToolStripMenuItem.Name = "AddFileToolStripMenuItem"
        Me.AddFileToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.AddFileToolStripMenuItem.Text = "Add..."
        '
        'NewFileToolStripMenuItem
        '
        Me.NewFileToolStripMenuItem.Name = "NewFileToolStripMenuItem"
        Me.NewFileToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.NewFileToolStripMenuItem.Text = "New file"
        '
        'ExistingFileToolStripMenuItem
        '
        Me.ExistingFileToolStripMenuItem.Name = "ExistingFileToolStripMenuItem"
        Me.ExistingFileToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.ExistingFileToolStripMenuItem.Text = "Existing file"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(151, 6)
        '
        'NewFolderToolStripMenuItem
        '
        Me.NewFolderToolStripMenuItem.Name = "NewFolderToolStripMenuItem"
        Me.NewFolderToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.NewFolderToolStripMenuItem.Text = "New folder"
        '
        'EditExtensionInfoToolStripMenuItem1
        '
        Me.EditExtensionInfoToolStripMenuItem1.Name = "EditExtensionInfoToolStripMenuItem1"
        Me.EditExtensionInfoToolStripMenuItem1.Size = New System.Drawing.Size(256, 24)
        Me.EditExtensionInfoToolStripMenuItem1.Text = "Edit Extension Information"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(253, 6)
        '
        'ExportExtensionToolStripMenuItem
        '
        Me.ExportExtensionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToMelvaTraToolStripMenuItem, Me.towebstoretoolstripitem})
        Me.ExportExtensionToolStripMenuItem.Name = "ExportExtensionToolStripMenuItem"
        Me.ExportExtensionToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.ExportExtensionToolStripMenuItem.Text = "Export Extension"
        '
        'ToMelvaTraToolStripMenuItem
        '
        Me.ToMelvaTraToolStripMenuItem.Name = "ToMelvaTraToolStripMenuItem"
        Me.ToMelvaTraToolStripMenuItem.Size = New System.Drawing.Size(423, 24)
        Me.ToMelvaTraToolStripMenuItem.Text = "To MelvaTra"
        '
        'towebstoretoolstripitem
        '
        Me.towebstoretoolstripitem.Name = "towebstoretoolstripitem"
        Me.towebstoretoolstripitem.Size = New System.Drawing.Size(423, 24)
        Me.towebstoretoolstripitem.Text = "To MelvaTra Web Store (may not show immediatly)"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteManagerToolStripMenuItem, Me.FTPManagerToolStripMenuItem, Me.ToolStripSeparator11, Me.AboutCodeLabToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(52, 23)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AboutCodeLabToolStripMenuItem
        '
        Me.AboutCodeLabToolStripMenuItem.Name = "AboutCodeLabToolStripMenuItem"
        Me.AboutCodeLabToolStripMenuItem.Size = New System.Drawing.Size(196, 24)
        Me.AboutCodeLabToolStripMenuItem.Text = "About CodeLab"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestInChromeToolStripMenuItem, Me.WithTridenToolStripMenuItem, Me.ToolStripSeparator6, Me.RunInToolStripMenuItem})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(49, 23)
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(195, 6)
        '
        'RunInToolStripMenuItem
        '
        Me.RunInToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MelvaTrarToolStripMenuItem, Me.GoogleChromeToolStripMenuItem, Me.FirefoxToolStripMenuItem, Me.InternetExplorerToolStripMenuItem, Me.ToolStripSeparator7, Me.ExternalPreviewToolStripMenuItem})
        Me.RunInToolStripMenuItem.Name = "RunInToolStripMenuItem"
        Me.RunInToolStripMenuItem.Size = New System.Drawing.Size(198, 24)
        Me.RunInToolStripMenuItem.Text = "Run in external..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(189, 6)
        '
        'ExternalPreviewToolStripMenuItem
        '
        Me.ExternalPreviewToolStripMenuItem.Name = "ExternalPreviewToolStripMenuItem"
        Me.ExternalPreviewToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.ExternalPreviewToolStripMenuItem.Text = "External Preview"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlankToolStripMenuItem, Me.FromThemeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(140, 48)
        '
        'BlankToolStripMenuItem
        '
        Me.BlankToolStripMenuItem.Name = "BlankToolStripMenuItem"
        Me.BlankToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.BlankToolStripMenuItem.Text = "Blank"
        '
        'FromThemeToolStripMenuItem
        '
        Me.FromThemeToolStripMenuItem.Name = "FromThemeToolStripMenuItem"
        Me.FromThemeToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.FromThemeToolStripMenuItem.Text = "From theme"
        '
        'splash
        '
        Me.splash.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.splash.Controls.Add(Me.Label1)
        Me.splash.Controls.Add(Me.openpb)
        Me.splash.Controls.Add(Me.orlab)
        Me.splash.Controls.Add(Me.createpb)
        Me.splash.Location = New System.Drawing.Point(112, 97)
        Me.splash.Name = "splash"
        Me.splash.Padding = New System.Windows.Forms.Padding(1)
        Me.splash.Size = New System.Drawing.Size(490, 290)
        Me.splash.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 20.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(488, 76)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Welcome to the CodeLab!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'orlab
        '
        Me.orlab.Font = New System.Drawing.Font("Open Sans", 15.0!, System.Drawing.FontStyle.Bold)
        Me.orlab.ForeColor = System.Drawing.Color.DimGray
        Me.orlab.Location = New System.Drawing.Point(20, 182)
        Me.orlab.Name = "orlab"
        Me.orlab.Size = New System.Drawing.Size(448, 32)
        Me.orlab.TabIndex = 6
        Me.orlab.Text = "or"
        Me.orlab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'splashmain
        '
        Me.splashmain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splashmain.BackColor = System.Drawing.SystemColors.Control
        Me.splashmain.Controls.Add(Me.splash)
        Me.splashmain.Location = New System.Drawing.Point(0, 58)
        Me.splashmain.Name = "splashmain"
        Me.splashmain.Size = New System.Drawing.Size(992, 564)
        Me.splashmain.TabIndex = 7
        '
        'ntbutton
        '
        Me.ntbutton.CornerRadius = 0
        Me.ntbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ntbutton.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.ntbutton.ForeColor = System.Drawing.Color.White
        Me.ntbutton.HoverBorder = System.Drawing.Color.Blue
        Me.ntbutton.HoverColor1 = System.Drawing.Color.LightSkyBlue
        Me.ntbutton.HoverColor2 = System.Drawing.Color.LightSkyBlue
        Me.ntbutton.Location = New System.Drawing.Point(151, 31)
        Me.ntbutton.MouseDownBorder = System.Drawing.Color.DimGray
        Me.ntbutton.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ntbutton.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ntbutton.Name = "ntbutton"
        Me.ntbutton.NormalBorder = System.Drawing.Color.Transparent
        Me.ntbutton.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ntbutton.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ntbutton.Size = New System.Drawing.Size(41, 28)
        Me.ntbutton.TabIndex = 3
        Me.ntbutton.Text = "New"
        Me.ntbutton.UserPainted = False
        Me.ntbutton.UseVisualStyleBackColor = True
        Me.ntbutton.Visible = False
        '
        'mytab
        '
        Me.mytab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mytab.ItemSize = New System.Drawing.Size(150, 25)
        Me.mytab.Location = New System.Drawing.Point(-3, 27)
        Me.mytab.Margin = New System.Windows.Forms.Padding(0)
        Me.mytab.Name = "mytab"
        Me.mytab.Padding = New System.Drawing.Point(0, 0)
        Me.mytab.SelectedIndex = 0
        Me.mytab.Size = New System.Drawing.Size(997, 595)
        Me.mytab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.mytab.TabIndex = 2
        '
        'logo
        '
        Me.logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logo.Image = My.Resources.codelab_black1
        Me.logo.Location = New System.Drawing.Point(797, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(191, 55)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.logo.TabIndex = 4
        Me.logo.TabStop = False
        '
        'openpb
        '
        Me.openpb.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.openpb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.openpb.Image = My.Resources.codelab_open
        Me.openpb.Location = New System.Drawing.Point(114, 222)
        Me.openpb.Margin = New System.Windows.Forms.Padding(20)
        Me.openpb.Name = "openpb"
        Me.openpb.Size = New System.Drawing.Size(259, 46)
        Me.openpb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.openpb.TabIndex = 7
        Me.openpb.TabStop = False
        '
        'createpb
        '
        Me.createpb.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.createpb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.createpb.Image = My.Resources.codelab
        Me.createpb.Location = New System.Drawing.Point(20, 96)
        Me.createpb.Margin = New System.Windows.Forms.Padding(20)
        Me.createpb.Name = "createpb"
        Me.createpb.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.createpb.Size = New System.Drawing.Size(448, 85)
        Me.createpb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.createpb.TabIndex = 5
        Me.createpb.TabStop = False
        '
        'TestInChromeToolStripMenuItem
        '
        Me.TestInChromeToolStripMenuItem.Image = My.Resources.chrome
        Me.TestInChromeToolStripMenuItem.Name = "TestInChromeToolStripMenuItem"
        Me.TestInChromeToolStripMenuItem.Size = New System.Drawing.Size(198, 24)
        Me.TestInChromeToolStripMenuItem.Text = "Test in Chromium"
        '
        'WithTridenToolStripMenuItem
        '
        Me.WithTridenToolStripMenuItem.Image = My.Resources.ie
        Me.WithTridenToolStripMenuItem.Name = "WithTridenToolStripMenuItem"
        Me.WithTridenToolStripMenuItem.Size = New System.Drawing.Size(198, 24)
        Me.WithTridenToolStripMenuItem.Text = "Test in Trident"
        '
        'MelvaTrarToolStripMenuItem
        '
        Me.MelvaTrarToolStripMenuItem.Image = My.Resources.MelvaTra
        Me.MelvaTrarToolStripMenuItem.Name = "MelvaTrarToolStripMenuItem"
        Me.MelvaTrarToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.MelvaTrarToolStripMenuItem.Text = "MelvaTra"
        '
        'GoogleChromeToolStripMenuItem
        '
        Me.GoogleChromeToolStripMenuItem.Image = My.Resources.chrome
        Me.GoogleChromeToolStripMenuItem.Name = "GoogleChromeToolStripMenuItem"
        Me.GoogleChromeToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.GoogleChromeToolStripMenuItem.Text = "Google Chrome"
        '
        'FirefoxToolStripMenuItem
        '
        Me.FirefoxToolStripMenuItem.Image = My.Resources.firefox
        Me.FirefoxToolStripMenuItem.Name = "FirefoxToolStripMenuItem"
        Me.FirefoxToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.FirefoxToolStripMenuItem.Text = "Firefox"
        '
        'InternetExplorerToolStripMenuItem
        '
        Me.InternetExplorerToolStripMenuItem.Image = My.Resources.ie
        Me.InternetExplorerToolStripMenuItem.Name = "InternetExplorerToolStripMenuItem"
        Me.InternetExplorerToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.InternetExplorerToolStripMenuItem.Text = "Internet Explorer"
        '
        'WebsiteManagerToolStripMenuItem
        '
        Me.WebsiteManagerToolStripMenuItem.Name = "WebsiteManagerToolStripMenuItem"
        Me.WebsiteManagerToolStripMenuItem.Size = New System.Drawing.Size(196, 24)
        Me.WebsiteManagerToolStripMenuItem.Text = "Website Manager"
        '
        'FTPManagerToolStripMenuItem
        '
        Me.FTPManagerToolStripMenuItem.Name = "FTPManagerToolStripMenuItem"
        Me.FTPManagerToolStripMenuItem.Size = New System.Drawing.Size(196, 24)
        Me.FTPManagerToolStripMenuItem.Text = "FTP Manager"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(193, 6)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(988, 619)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.splashmain)
        Me.Controls.Add(Me.ntbutton)
        Me.Controls.Add(Me.mytab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(500, 500)
        Me.Name = "MainForm"
        Me.Text = "CodeLab"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.splash.ResumeLayout(False)
        Me.splashmain.ResumeLayout(False)
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.openpb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.createpb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlankProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectFromThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mytab As CodeLab.CustomTabControl
    Friend WithEvents ntbutton As CodeLab.ExButton
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BlankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents createpb As System.Windows.Forms.PictureBox
    Friend WithEvents splash As System.Windows.Forms.Panel
    Friend WithEvents openpb As System.Windows.Forms.PictureBox
    Friend WithEvents orlab As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExistingFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestInChromeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithTridenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splashmain As System.Windows.Forms.Panel
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncreaseIndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecreaseIndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddBookmarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveBookmarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindAndReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RunInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MelvaTrarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoogleChromeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirefoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExternalPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MelvaTraExtensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MelvaTraAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditExtensionInfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InsertElementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportExtensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToMelvaTraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents towebstoretoolstripitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutCodeLabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FTPManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator

End Class
