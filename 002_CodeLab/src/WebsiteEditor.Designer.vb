<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebsiteEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Root directory")
        Dim WebPreferences1 As Awesomium.Core.WebPreferences = New Awesomium.Core.WebPreferences(True)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.savestat = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.htmltb = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.chromebrowser = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.iebrowser = New System.Windows.Forms.WebBrowser()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebSessionProvider1 = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddExistingFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNewFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ExButton3 = New CodeLab.ExButton()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.chromebtn = New CodeLab.ExButton()
        Me.iebtn = New CodeLab.ExButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.htmltb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExButton3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.savestat)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExButton2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExButton1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chromebtn)
        Me.SplitContainer1.Panel1.Controls.Add(Me.iebtn)
        Me.SplitContainer1.Panel1MinSize = 180
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(918, 567)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox1.Location = New System.Drawing.Point(8, 332)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(105, 21)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Show all files"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'savestat
        '
        Me.savestat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.savestat.AutoSize = True
        Me.savestat.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.savestat.ForeColor = System.Drawing.Color.DimGray
        Me.savestat.Location = New System.Drawing.Point(5, 316)
        Me.savestat.Name = "savestat"
        Me.savestat.Size = New System.Drawing.Size(99, 17)
        Me.savestat.TabIndex = 10
        Me.savestat.Text = "Website Saved!"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 26)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "All files"
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Location = New System.Drawing.Point(5, 38)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Node0"
        TreeNode1.Text = "Root directory"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView1.Size = New System.Drawing.Size(172, 271)
        Me.TreeView1.TabIndex = 8
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer2.Panel1.Controls.Add(Me.htmltb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.chromebrowser)
        Me.SplitContainer2.Panel2.Controls.Add(Me.iebrowser)
        Me.SplitContainer2.Size = New System.Drawing.Size(736, 567)
        Me.SplitContainer2.SplitterDistance = 352
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 0
        '
        'htmltb
        '
        Me.htmltb.AutoScrollMinSize = New System.Drawing.Size(0, 140)
        Me.htmltb.BackBrush = Nothing
        Me.htmltb.CharHeight = 14
        Me.htmltb.CharWidth = 8
        Me.htmltb.CommentPrefix = Nothing
        Me.htmltb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.htmltb.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.htmltb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmltb.IsReplaceMode = False
        Me.htmltb.Language = FastColoredTextBoxNS.Language.HTML
        Me.htmltb.LeftBracket = Global.Microsoft.VisualBasic.ChrW(60)
        Me.htmltb.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(40)
        Me.htmltb.Location = New System.Drawing.Point(0, 0)
        Me.htmltb.Name = "htmltb"
        Me.htmltb.Paddings = New System.Windows.Forms.Padding(0)
        Me.htmltb.RightBracket = Global.Microsoft.VisualBasic.ChrW(62)
        Me.htmltb.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(41)
        Me.htmltb.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.htmltb.Size = New System.Drawing.Size(736, 352)
        Me.htmltb.TabIndex = 0
        Me.htmltb.Text = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<title>Unt" & _
            "itled</title>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>"
        Me.htmltb.WordWrap = True
        Me.htmltb.Zoom = 100
        '
        'chromebrowser
        '
        Me.chromebrowser.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chromebrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chromebrowser.IsTransparent = True
        Me.chromebrowser.Location = New System.Drawing.Point(0, 0)
        Me.chromebrowser.NavigationInfo = Awesomium.Core.NavigationInfo.None
        Me.chromebrowser.Size = New System.Drawing.Size(736, 213)
        Me.chromebrowser.TabIndex = 0
        Me.chromebrowser.ViewType = Awesomium.Core.WebViewType.Offscreen
        '
        'iebrowser
        '
        Me.iebrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iebrowser.Location = New System.Drawing.Point(0, 0)
        Me.iebrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.iebrowser.Name = "iebrowser"
        Me.iebrowser.ScriptErrorsSuppressed = True
        Me.iebrowser.Size = New System.Drawing.Size(736, 213)
        Me.iebrowser.TabIndex = 1
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'WebSessionProvider1
        '
        Me.WebSessionProvider1.DataPath = "codelab_cache"
        WebPreferences1.AppCache = False
        WebPreferences1.CanScriptsAccessClipboard = True
        WebPreferences1.Databases = True
        WebPreferences1.EnableGPUAcceleration = True
        WebPreferences1.FileAccessFromFileURL = True
        WebPreferences1.SmoothScrolling = True
        WebPreferences1.UniversalAccessFromFileURL = True
        WebPreferences1.WebGL = True
        Me.WebSessionProvider1.Preferences = WebPreferences1
        Me.WebSessionProvider1.Views.Add(Me.chromebrowser)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewFileToolStripMenuItem, Me.AddExistingFileToolStripMenuItem, Me.ToolStripSeparator1, Me.AddNewFolderToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(159, 76)
        '
        'AddNewFileToolStripMenuItem
        '
        Me.AddNewFileToolStripMenuItem.Name = "AddNewFileToolStripMenuItem"
        Me.AddNewFileToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AddNewFileToolStripMenuItem.Text = "Add new file"
        '
        'AddExistingFileToolStripMenuItem
        '
        Me.AddExistingFileToolStripMenuItem.Name = "AddExistingFileToolStripMenuItem"
        Me.AddExistingFileToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AddExistingFileToolStripMenuItem.Text = "Add existing file"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(155, 6)
        '
        'AddNewFolderToolStripMenuItem
        '
        Me.AddNewFolderToolStripMenuItem.Name = "AddNewFolderToolStripMenuItem"
        Me.AddNewFolderToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AddNewFolderToolStripMenuItem.Text = "Add new folder"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.refresh_blue
        Me.PictureBox2.Location = New System.Drawing.Point(157, 16)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Refresh files")
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton3.Image = My.Resources.Resources.folder
        Me.ExButton3.Location = New System.Drawing.Point(5, 406)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.Size = New System.Drawing.Size(172, 30)
        Me.ExButton3.TabIndex = 12
        Me.ExButton3.Text = "Add new folder"
        Me.ToolTip1.SetToolTip(Me.ExButton3, "Save website")
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.HoverColor1 = System.Drawing.Color.Red
        Me.ExButton2.HoverColor2 = System.Drawing.Color.Firebrick
        Me.ExButton2.Image = My.Resources.Resources.close_white
        Me.ExButton2.Location = New System.Drawing.Point(5, 534)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Firebrick
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Firebrick
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor1 = System.Drawing.Color.Red
        Me.ExButton2.NormalColor2 = System.Drawing.Color.Red
        Me.ExButton2.Size = New System.Drawing.Size(172, 30)
        Me.ExButton2.TabIndex = 7
        Me.ExButton2.Text = "Close website"
        Me.ToolTip1.SetToolTip(Me.ExButton2, "Close website")
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.Image = My.Resources.Resources.file3
        Me.ExButton1.Location = New System.Drawing.Point(5, 371)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.Size = New System.Drawing.Size(172, 30)
        Me.ExButton1.TabIndex = 6
        Me.ExButton1.Text = "Add new file"
        Me.ToolTip1.SetToolTip(Me.ExButton1, "Save website")
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'chromebtn
        '
        Me.chromebtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chromebtn.CornerRadius = 0
        Me.chromebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chromebtn.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.chromebtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.chromebtn.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.chromebtn.Image = My.Resources.Resources.chrome
        Me.chromebtn.Location = New System.Drawing.Point(5, 449)
        Me.chromebtn.MouseDownBorder = System.Drawing.Color.Silver
        Me.chromebtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.chromebtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.chromebtn.Name = "chromebtn"
        Me.chromebtn.NormalBorder = System.Drawing.Color.Silver
        Me.chromebtn.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.chromebtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.chromebtn.Size = New System.Drawing.Size(172, 30)
        Me.chromebtn.TabIndex = 2
        Me.chromebtn.Text = "Test with Chromium"
        Me.ToolTip1.SetToolTip(Me.chromebtn, "Test with Chromium")
        Me.chromebtn.UserPainted = False
        Me.chromebtn.UseVisualStyleBackColor = True
        '
        'iebtn
        '
        Me.iebtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.iebtn.CornerRadius = 0
        Me.iebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iebtn.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.iebtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.iebtn.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.iebtn.Image = My.Resources.Resources.ie
        Me.iebtn.Location = New System.Drawing.Point(5, 485)
        Me.iebtn.MouseDownBorder = System.Drawing.Color.Silver
        Me.iebtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.iebtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.iebtn.Name = "iebtn"
        Me.iebtn.NormalBorder = System.Drawing.Color.Silver
        Me.iebtn.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.iebtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.iebtn.Size = New System.Drawing.Size(172, 30)
        Me.iebtn.TabIndex = 1
        Me.iebtn.Text = "Test with Trident (IE)"
        Me.ToolTip1.SetToolTip(Me.iebtn, "Test with Trident (IE)")
        Me.iebtn.UserPainted = False
        Me.iebtn.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(736, 352)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'WebsiteEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Name = "WebsiteEditor"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Size = New System.Drawing.Size(921, 567)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.htmltb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents chromebtn As ExButton
    Friend WithEvents iebtn As ExButton
    Friend WithEvents htmltb As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents iebrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebSessionProvider1 As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents chromebrowser As Awesomium.Windows.Forms.WebControl
    Friend WithEvents savestat As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddExistingFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddNewFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
