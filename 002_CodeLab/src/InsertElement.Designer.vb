<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsertElement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsertElement))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.txttab = New System.Windows.Forms.TabPage()
        Me.txtfont = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txttext = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcombo = New System.Windows.Forms.ComboBox()
        Me.Videotab = New System.Windows.Forms.TabPage()
        Me.vidheight = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.vidwidth = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.vidurl = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.imagetab = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.imgsizing = New System.Windows.Forms.CheckBox()
        Me.imgheight = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.imgwidth = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.imgurls = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.imgimages = New System.Windows.Forms.ComboBox()
        Me.uselocalimg = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tabletab = New System.Windows.Forms.TabPage()
        Me.columns = New System.Windows.Forms.ComboBox()
        Me.rows = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.listtab = New System.Windows.Forms.TabPage()
        Me.ExButton4 = New CodeLab.ExButton()
        Me.ExButton3 = New CodeLab.ExButton()
        Me.listitems = New System.Windows.Forms.ListBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.itemsfont = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.blocktab = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.blockcombo = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TabControl1.SuspendLayout()
        Me.txttab.SuspendLayout()
        Me.Videotab.SuspendLayout()
        Me.imagetab.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabletab.SuspendLayout()
        Me.listtab.SuspendLayout()
        Me.blocktab.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.txttab)
        Me.TabControl1.Controls.Add(Me.Videotab)
        Me.TabControl1.Controls.Add(Me.imagetab)
        Me.TabControl1.Controls.Add(Me.tabletab)
        Me.TabControl1.Controls.Add(Me.listtab)
        Me.TabControl1.Controls.Add(Me.blocktab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(110, 25)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(335, 362)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'txttab
        '
        Me.txttab.Controls.Add(Me.txtfont)
        Me.txttab.Controls.Add(Me.Label3)
        Me.txttab.Controls.Add(Me.txttext)
        Me.txttab.Controls.Add(Me.Label2)
        Me.txttab.Controls.Add(Me.Label1)
        Me.txttab.Controls.Add(Me.txtcombo)
        Me.txttab.Location = New System.Drawing.Point(4, 54)
        Me.txttab.Name = "txttab"
        Me.txttab.Padding = New System.Windows.Forms.Padding(3)
        Me.txttab.Size = New System.Drawing.Size(327, 304)
        Me.txttab.TabIndex = 0
        Me.txttab.Text = "Text/Link"
        Me.txttab.UseVisualStyleBackColor = True
        '
        'txtfont
        '
        Me.txtfont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtfont.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.txtfont.Location = New System.Drawing.Point(69, 193)
        Me.txtfont.Name = "txtfont"
        Me.txtfont.Size = New System.Drawing.Size(252, 47)
        Me.txtfont.TabIndex = 5
        Me.txtfont.Text = "Click me"
        Me.txtfont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(11, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Font:"
        '
        'txttext
        '
        Me.txttext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttext.Location = New System.Drawing.Point(73, 37)
        Me.txttext.Multiline = True
        Me.txttext.Name = "txttext"
        Me.txttext.Size = New System.Drawing.Size(248, 153)
        Me.txttext.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(8, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Value:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Type:"
        '
        'txtcombo
        '
        Me.txtcombo.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.txtcombo.FormattingEnabled = True
        Me.txtcombo.Items.AddRange(New Object() {"Paragraph (<p>)", "Main Header (<h1>)", "Secondary Header (<h2>)"})
        Me.txtcombo.Location = New System.Drawing.Point(73, 6)
        Me.txtcombo.Name = "txtcombo"
        Me.txtcombo.Size = New System.Drawing.Size(248, 25)
        Me.txtcombo.TabIndex = 0
        '
        'Videotab
        '
        Me.Videotab.Controls.Add(Me.vidheight)
        Me.Videotab.Controls.Add(Me.Label4)
        Me.Videotab.Controls.Add(Me.vidwidth)
        Me.Videotab.Controls.Add(Me.Label13)
        Me.Videotab.Controls.Add(Me.vidurl)
        Me.Videotab.Controls.Add(Me.Label14)
        Me.Videotab.Location = New System.Drawing.Point(4, 54)
        Me.Videotab.Name = "Videotab"
        Me.Videotab.Padding = New System.Windows.Forms.Padding(3)
        Me.Videotab.Size = New System.Drawing.Size(327, 304)
        Me.Videotab.TabIndex = 2
        Me.Videotab.Text = "Video"
        Me.Videotab.UseVisualStyleBackColor = True
        '
        'vidheight
        '
        Me.vidheight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vidheight.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.vidheight.Location = New System.Drawing.Point(244, 77)
        Me.vidheight.Name = "vidheight"
        Me.vidheight.Size = New System.Drawing.Size(75, 26)
        Me.vidheight.TabIndex = 21
        Me.vidheight.Text = "200"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(171, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 19)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Height:"
        '
        'vidwidth
        '
        Me.vidwidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vidwidth.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.vidwidth.Location = New System.Drawing.Point(73, 77)
        Me.vidwidth.Name = "vidwidth"
        Me.vidwidth.Size = New System.Drawing.Size(72, 26)
        Me.vidwidth.TabIndex = 19
        Me.vidwidth.Text = "200"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label13.Location = New System.Drawing.Point(8, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 19)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Width:"
        '
        'vidurl
        '
        Me.vidurl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vidurl.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.vidurl.Location = New System.Drawing.Point(12, 28)
        Me.vidurl.Name = "vidurl"
        Me.vidurl.Size = New System.Drawing.Size(307, 26)
        Me.vidurl.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(8, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(211, 19)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "YouTube URL (after watch?v=):"
        '
        'imagetab
        '
        Me.imagetab.Controls.Add(Me.PictureBox1)
        Me.imagetab.Controls.Add(Me.imgsizing)
        Me.imagetab.Controls.Add(Me.imgheight)
        Me.imagetab.Controls.Add(Me.Label11)
        Me.imagetab.Controls.Add(Me.imgwidth)
        Me.imagetab.Controls.Add(Me.Label10)
        Me.imagetab.Controls.Add(Me.imgurls)
        Me.imagetab.Controls.Add(Me.Label9)
        Me.imagetab.Controls.Add(Me.Label8)
        Me.imagetab.Controls.Add(Me.imgimages)
        Me.imagetab.Controls.Add(Me.uselocalimg)
        Me.imagetab.Controls.Add(Me.Label7)
        Me.imagetab.Location = New System.Drawing.Point(4, 54)
        Me.imagetab.Name = "imagetab"
        Me.imagetab.Padding = New System.Windows.Forms.Padding(3)
        Me.imagetab.Size = New System.Drawing.Size(327, 304)
        Me.imagetab.TabIndex = 1
        Me.imagetab.Text = "Image"
        Me.imagetab.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 96)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(307, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'imgsizing
        '
        Me.imgsizing.AutoSize = True
        Me.imgsizing.Checked = True
        Me.imgsizing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.imgsizing.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.imgsizing.Location = New System.Drawing.Point(12, 182)
        Me.imgsizing.Name = "imgsizing"
        Me.imgsizing.Size = New System.Drawing.Size(136, 23)
        Me.imgsizing.TabIndex = 15
        Me.imgsizing.Text = "Use custom size"
        Me.imgsizing.UseVisualStyleBackColor = True
        '
        'imgheight
        '
        Me.imgheight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgheight.BackColor = System.Drawing.Color.White
        Me.imgheight.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.imgheight.Location = New System.Drawing.Point(244, 211)
        Me.imgheight.Name = "imgheight"
        Me.imgheight.Size = New System.Drawing.Size(75, 26)
        Me.imgheight.TabIndex = 14
        Me.imgheight.Text = "200"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label11.Location = New System.Drawing.Point(181, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 19)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Height:"
        '
        'imgwidth
        '
        Me.imgwidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgwidth.BackColor = System.Drawing.Color.White
        Me.imgwidth.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.imgwidth.Location = New System.Drawing.Point(67, 211)
        Me.imgwidth.Name = "imgwidth"
        Me.imgwidth.Size = New System.Drawing.Size(72, 26)
        Me.imgwidth.TabIndex = 12
        Me.imgwidth.Text = "200"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(8, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 19)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Width:"
        '
        'imgurls
        '
        Me.imgurls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgurls.BackColor = System.Drawing.Color.White
        Me.imgurls.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.imgurls.Location = New System.Drawing.Point(97, 64)
        Me.imgurls.Name = "imgurls"
        Me.imgurls.ReadOnly = True
        Me.imgurls.Size = New System.Drawing.Size(222, 26)
        Me.imgurls.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label9.Location = New System.Drawing.Point(32, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 19)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "URL: "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label8.Location = New System.Drawing.Point(32, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Images:"
        '
        'imgimages
        '
        Me.imgimages.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.imgimages.FormattingEnabled = True
        Me.imgimages.Location = New System.Drawing.Point(97, 34)
        Me.imgimages.Name = "imgimages"
        Me.imgimages.Size = New System.Drawing.Size(222, 25)
        Me.imgimages.TabIndex = 6
        '
        'uselocalimg
        '
        Me.uselocalimg.AutoSize = True
        Me.uselocalimg.Checked = True
        Me.uselocalimg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uselocalimg.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.uselocalimg.Location = New System.Drawing.Point(207, 5)
        Me.uselocalimg.Name = "uselocalimg"
        Me.uselocalimg.Size = New System.Drawing.Size(112, 23)
        Me.uselocalimg.TabIndex = 5
        Me.uselocalimg.Text = "Use local file"
        Me.uselocalimg.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(8, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 19)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Source:"
        '
        'tabletab
        '
        Me.tabletab.Controls.Add(Me.columns)
        Me.tabletab.Controls.Add(Me.rows)
        Me.tabletab.Controls.Add(Me.Label5)
        Me.tabletab.Controls.Add(Me.Label6)
        Me.tabletab.Location = New System.Drawing.Point(4, 54)
        Me.tabletab.Name = "tabletab"
        Me.tabletab.Padding = New System.Windows.Forms.Padding(3)
        Me.tabletab.Size = New System.Drawing.Size(327, 304)
        Me.tabletab.TabIndex = 3
        Me.tabletab.Text = "Table"
        Me.tabletab.UseVisualStyleBackColor = True
        '
        'columns
        '
        Me.columns.FormattingEnabled = True
        Me.columns.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.columns.Location = New System.Drawing.Point(99, 37)
        Me.columns.MaxDropDownItems = 20
        Me.columns.Name = "columns"
        Me.columns.Size = New System.Drawing.Size(220, 23)
        Me.columns.TabIndex = 6
        '
        'rows
        '
        Me.rows.FormattingEnabled = True
        Me.rows.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.rows.Location = New System.Drawing.Point(99, 8)
        Me.rows.MaxDropDownItems = 20
        Me.rows.Name = "rows"
        Me.rows.Size = New System.Drawing.Size(220, 23)
        Me.rows.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(8, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 19)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Columns:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(8, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 19)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Rows:"
        '
        'listtab
        '
        Me.listtab.Controls.Add(Me.ExButton4)
        Me.listtab.Controls.Add(Me.ExButton3)
        Me.listtab.Controls.Add(Me.listitems)
        Me.listtab.Controls.Add(Me.Label17)
        Me.listtab.Controls.Add(Me.itemsfont)
        Me.listtab.Controls.Add(Me.Label16)
        Me.listtab.Location = New System.Drawing.Point(4, 54)
        Me.listtab.Name = "listtab"
        Me.listtab.Padding = New System.Windows.Forms.Padding(3)
        Me.listtab.Size = New System.Drawing.Size(327, 304)
        Me.listtab.TabIndex = 4
        Me.listtab.Text = "List"
        Me.listtab.UseVisualStyleBackColor = True
        '
        'ExButton4
        '
        Me.ExButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton4.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverColor1 = System.Drawing.Color.White
        Me.ExButton4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton4.Location = New System.Drawing.Point(151, 157)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton4.NormalColor1 = System.Drawing.Color.White
        Me.ExButton4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton4.Size = New System.Drawing.Size(81, 24)
        Me.ExButton4.TabIndex = 11
        Me.ExButton4.Text = "Add"
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = False
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton3.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton3.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton3.HoverBorder = System.Drawing.Color.Red
        Me.ExButton3.HoverColor1 = System.Drawing.Color.White
        Me.ExButton3.HoverColor2 = System.Drawing.Color.MistyRose
        Me.ExButton3.Location = New System.Drawing.Point(238, 157)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.White
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.Size = New System.Drawing.Size(81, 24)
        Me.ExButton3.TabIndex = 6
        Me.ExButton3.Text = "Remove"
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = False
        '
        'listitems
        '
        Me.listitems.FormattingEnabled = True
        Me.listitems.ItemHeight = 15
        Me.listitems.Location = New System.Drawing.Point(72, 12)
        Me.listitems.Name = "listitems"
        Me.listitems.Size = New System.Drawing.Size(247, 139)
        Me.listitems.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(6, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 19)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Items:"
        '
        'itemsfont
        '
        Me.itemsfont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itemsfont.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.itemsfont.Location = New System.Drawing.Point(69, 192)
        Me.itemsfont.Name = "itemsfont"
        Me.itemsfont.Size = New System.Drawing.Size(252, 32)
        Me.itemsfont.TabIndex = 7
        Me.itemsfont.Text = "Click me"
        Me.itemsfont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label16.Location = New System.Drawing.Point(11, 199)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 19)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Font:"
        '
        'blocktab
        '
        Me.blocktab.Controls.Add(Me.Label12)
        Me.blocktab.Controls.Add(Me.blockcombo)
        Me.blocktab.Location = New System.Drawing.Point(4, 54)
        Me.blocktab.Name = "blocktab"
        Me.blocktab.Padding = New System.Windows.Forms.Padding(3)
        Me.blocktab.Size = New System.Drawing.Size(327, 304)
        Me.blocktab.TabIndex = 5
        Me.blocktab.Text = "Block Element"
        Me.blocktab.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label12.Location = New System.Drawing.Point(8, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 19)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Type:"
        '
        'blockcombo
        '
        Me.blockcombo.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.blockcombo.FormattingEnabled = True
        Me.blockcombo.Items.AddRange(New Object() {"Standard (<div>)", "Centered (<center>)"})
        Me.blockcombo.Location = New System.Drawing.Point(73, 106)
        Me.blockcombo.Name = "blockcombo"
        Me.blockcombo.Size = New System.Drawing.Size(246, 25)
        Me.blockcombo.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ExButton2)
        Me.Panel1.Controls.Add(Me.ExButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 65)
        Me.Panel1.TabIndex = 1
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.White
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.Location = New System.Drawing.Point(16, 14)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.White
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.Size = New System.Drawing.Size(114, 37)
        Me.ExButton2.TabIndex = 5
        Me.ExButton2.Text = "View preview"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = False
        Me.ExButton2.Visible = False
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.White
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.Location = New System.Drawing.Point(136, 14)
        Me.ExButton1.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton1.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.Size = New System.Drawing.Size(187, 37)
        Me.ExButton1.TabIndex = 4
        Me.ExButton1.Text = "Copy element to clipboard"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = False
        '
        'InsertElement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(335, 362)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Open Sans", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "InsertElement"
        Me.Text = "Insert Element"
        Me.TabControl1.ResumeLayout(False)
        Me.txttab.ResumeLayout(False)
        Me.txttab.PerformLayout()
        Me.Videotab.ResumeLayout(False)
        Me.Videotab.PerformLayout()
        Me.imagetab.ResumeLayout(False)
        Me.imagetab.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabletab.ResumeLayout(False)
        Me.tabletab.PerformLayout()
        Me.listtab.ResumeLayout(False)
        Me.listtab.PerformLayout()
        Me.blocktab.ResumeLayout(False)
        Me.blocktab.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents txttab As System.Windows.Forms.TabPage
    Friend WithEvents Videotab As System.Windows.Forms.TabPage
    Friend WithEvents imagetab As System.Windows.Forms.TabPage
    Friend WithEvents tabletab As System.Windows.Forms.TabPage
    Friend WithEvents listtab As System.Windows.Forms.TabPage
    Friend WithEvents blocktab As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents ExButton1 As CodeLab.ExButton
    Friend WithEvents txtcombo As System.Windows.Forms.ComboBox
    Friend WithEvents txtfont As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttext As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents columns As System.Windows.Forms.ComboBox
    Friend WithEvents rows As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgsizing As System.Windows.Forms.CheckBox
    Friend WithEvents imgheight As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents imgwidth As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents imgurls As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents imgimages As System.Windows.Forms.ComboBox
    Friend WithEvents uselocalimg As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents blockcombo As System.Windows.Forms.ComboBox
    Friend WithEvents vidheight As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vidwidth As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents vidurl As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents itemsfont As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ExButton4 As CodeLab.ExButton
    Friend WithEvents ExButton3 As CodeLab.ExButton
    Friend WithEvents listitems As System.Windows.Forms.ListBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class
