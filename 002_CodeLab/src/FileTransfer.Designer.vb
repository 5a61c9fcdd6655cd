<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileTransfer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileTransfer))
        Me.localpanel = New System.Windows.Forms.Panel()
        Me.localfileview = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.fileup = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fileloc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ftppanel = New System.Windows.Forms.Panel()
        Me.ftpfiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ftpup = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ftploc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ExButton4 = New CodeLab.ExButton()
        Me.ExButton5 = New CodeLab.ExButton()
        Me.ExButton6 = New CodeLab.ExButton()
        Me.consolelb = New System.Windows.Forms.ListBox()
        Me.localpanel.SuspendLayout
        Me.panel2.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.fileup,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel1.SuspendLayout
        Me.ftppanel.SuspendLayout
        Me.Panel3.SuspendLayout
        CType(Me.ftpup,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel4.SuspendLayout
        Me.SuspendLayout
        '
        'localpanel
        '
        Me.localpanel.Controls.Add(Me.localfileview)
        Me.localpanel.Controls.Add(Me.panel2)
        Me.localpanel.Controls.Add(Me.Label1)
        Me.localpanel.Controls.Add(Me.Panel1)
        Me.localpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.localpanel.Location = New System.Drawing.Point(0, 0)
        Me.localpanel.Name = "localpanel"
        Me.localpanel.Size = New System.Drawing.Size(472, 454)
        Me.localpanel.TabIndex = 0
        '
        'localfileview
        '
        Me.localfileview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.localfileview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.localfileview.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.localfileview.FullRowSelect = true
        Me.localfileview.LabelWrap = false
        Me.localfileview.LargeImageList = Me.ImageList1
        Me.localfileview.Location = New System.Drawing.Point(0, 88)
        Me.localfileview.MultiSelect = false
        Me.localfileview.Name = "localfileview"
        Me.localfileview.Size = New System.Drawing.Size(472, 328)
        Me.localfileview.SmallImageList = Me.ImageList1
        Me.localfileview.StateImageList = Me.ImageList1
        Me.localfileview.TabIndex = 3
        Me.localfileview.UseCompatibleStateImageBehavior = false
        Me.localfileview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File name"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        Me.ImageList1.Images.SetKeyName(1, "html.png")
        Me.ImageList1.Images.SetKeyName(2, "css.png")
        Me.ImageList1.Images.SetKeyName(3, "file.png")
        Me.ImageList1.Images.SetKeyName(4, "zip.png")
        Me.ImageList1.Images.SetKeyName(5, "txt.png")
        Me.ImageList1.Images.SetKeyName(6, "js.png")
        Me.ImageList1.Images.SetKeyName(7, "png.png")
        Me.ImageList1.Images.SetKeyName(8, "jpeg.png")
        Me.ImageList1.Images.SetKeyName(9, "pdf.png")
        Me.ImageList1.Images.SetKeyName(10, "wbs.png")
        Me.ImageList1.Images.SetKeyName(11, "abext.png")
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.White
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.PictureBox1)
        Me.panel2.Controls.Add(Me.fileup)
        Me.panel2.Controls.Add(Me.Label4)
        Me.panel2.Controls.Add(Me.fileloc)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel2.Location = New System.Drawing.Point(0, 60)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(472, 28)
        Me.panel2.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.home
        Me.PictureBox1.Location = New System.Drawing.Point(410, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = false
        '
        'fileup
        '
        Me.fileup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.fileup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fileup.Image = My.Resources.Resources.arrow_up2
        Me.fileup.Location = New System.Drawing.Point(441, 4)
        Me.fileup.Name = "fileup"
        Me.fileup.Size = New System.Drawing.Size(25, 18)
        Me.fileup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.fileup.TabIndex = 8
        Me.fileup.TabStop = false
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "File path:"
        '
        'fileloc
        '
        Me.fileloc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.fileloc.BackColor = System.Drawing.Color.White
        Me.fileloc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fileloc.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.fileloc.Location = New System.Drawing.Point(67, 5)
        Me.fileloc.Name = "fileloc"
        Me.fileloc.ReadOnly = true
        Me.fileloc.Size = New System.Drawing.Size(367, 17)
        Me.fileloc.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans Semibold", 16!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 60)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Local files"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ExButton2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 416)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 38)
        Me.Panel1.TabIndex = 3
        '
        'ExButton2
        '
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10!)
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Location = New System.Drawing.Point(3, 3)
        Me.ExButton2.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton2.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.Size = New System.Drawing.Size(75, 32)
        Me.ExButton2.TabIndex = 4
        Me.ExButton2.Text = "Upload"
        Me.ExButton2.UserPainted = false
        Me.ExButton2.UseVisualStyleBackColor = false
        '
        'ftppanel
        '
        Me.ftppanel.Controls.Add(Me.ftpfiles)
        Me.ftppanel.Controls.Add(Me.Panel3)
        Me.ftppanel.Controls.Add(Me.Label2)
        Me.ftppanel.Controls.Add(Me.Panel4)
        Me.ftppanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.ftppanel.Location = New System.Drawing.Point(472, 0)
        Me.ftppanel.Name = "ftppanel"
        Me.ftppanel.Size = New System.Drawing.Size(472, 454)
        Me.ftppanel.TabIndex = 1
        '
        'ftpfiles
        '
        Me.ftpfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ftpfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ftpfiles.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.ftpfiles.FullRowSelect = true
        Me.ftpfiles.LabelWrap = false
        Me.ftpfiles.LargeImageList = Me.ImageList1
        Me.ftpfiles.Location = New System.Drawing.Point(0, 88)
        Me.ftpfiles.MultiSelect = false
        Me.ftpfiles.Name = "ftpfiles"
        Me.ftpfiles.Size = New System.Drawing.Size(472, 328)
        Me.ftpfiles.SmallImageList = Me.ImageList1
        Me.ftpfiles.StateImageList = Me.ImageList1
        Me.ftpfiles.TabIndex = 7
        Me.ftpfiles.UseCompatibleStateImageBehavior = false
        Me.ftpfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File name"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ftpup)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ftploc)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(472, 28)
        Me.Panel3.TabIndex = 6
        '
        'ftpup
        '
        Me.ftpup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ftpup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ftpup.Image = My.Resources.Resources.arrow_up2
        Me.ftpup.Location = New System.Drawing.Point(441, 4)
        Me.ftpup.Name = "ftpup"
        Me.ftpup.Size = New System.Drawing.Size(25, 18)
        Me.ftpup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ftpup.TabIndex = 8
        Me.ftpup.TabStop = false
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Remote path:"
        '
        'ftploc
        '
        Me.ftploc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ftploc.BackColor = System.Drawing.Color.White
        Me.ftploc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ftploc.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.ftploc.Location = New System.Drawing.Point(92, 5)
        Me.ftploc.Name = "ftploc"
        Me.ftploc.ReadOnly = true
        Me.ftploc.Size = New System.Drawing.Size(343, 17)
        Me.ftploc.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Open Sans Semibold", 16!)
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 60)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "FTP Files"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ExButton4)
        Me.Panel4.Controls.Add(Me.ExButton5)
        Me.Panel4.Controls.Add(Me.ExButton6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 416)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(472, 38)
        Me.Panel4.TabIndex = 8
        '
        'ExButton4
        '
        Me.ExButton4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton4.Font = New System.Drawing.Font("Open Sans", 10!)
        Me.ExButton4.ForeColor = System.Drawing.Color.White
        Me.ExButton4.HoverBorder = System.Drawing.Color.LimeGreen
        Me.ExButton4.HoverColor1 = System.Drawing.Color.LimeGreen
        Me.ExButton4.HoverColor2 = System.Drawing.Color.Green
        Me.ExButton4.Location = New System.Drawing.Point(84, 3)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.Green
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.Green
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.Green
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton4.NormalColor1 = System.Drawing.Color.LimeGreen
        Me.ExButton4.NormalColor2 = System.Drawing.Color.LimeGreen
        Me.ExButton4.Size = New System.Drawing.Size(75, 32)
        Me.ExButton4.TabIndex = 5
        Me.ExButton4.Text = "New folder"
        Me.ExButton4.UserPainted = false
        Me.ExButton4.UseVisualStyleBackColor = false
        '
        'ExButton5
        '
        Me.ExButton5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton5.Font = New System.Drawing.Font("Open Sans", 10!)
        Me.ExButton5.ForeColor = System.Drawing.Color.White
        Me.ExButton5.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton5.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton5.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton5.Location = New System.Drawing.Point(3, 3)
        Me.ExButton5.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton5.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton5.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton5.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton5.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton5.Size = New System.Drawing.Size(75, 32)
        Me.ExButton5.TabIndex = 4
        Me.ExButton5.Text = "Download"
        Me.ExButton5.UserPainted = false
        Me.ExButton5.UseVisualStyleBackColor = false
        '
        'ExButton6
        '
        Me.ExButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ExButton6.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton6.CornerRadius = 0
        Me.ExButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton6.Font = New System.Drawing.Font("Open Sans", 10!)
        Me.ExButton6.ForeColor = System.Drawing.Color.White
        Me.ExButton6.HoverBorder = System.Drawing.Color.Red
        Me.ExButton6.HoverColor1 = System.Drawing.Color.Red
        Me.ExButton6.HoverColor2 = System.Drawing.Color.Firebrick
        Me.ExButton6.Location = New System.Drawing.Point(394, 3)
        Me.ExButton6.MouseDownBorder = System.Drawing.Color.Firebrick
        Me.ExButton6.MouseDownColor1 = System.Drawing.Color.Firebrick
        Me.ExButton6.MouseDownColor2 = System.Drawing.Color.Firebrick
        Me.ExButton6.Name = "ExButton6"
        Me.ExButton6.NormalBorder = System.Drawing.Color.Red
        Me.ExButton6.NormalColor1 = System.Drawing.Color.Red
        Me.ExButton6.NormalColor2 = System.Drawing.Color.Red
        Me.ExButton6.Size = New System.Drawing.Size(75, 32)
        Me.ExButton6.TabIndex = 3
        Me.ExButton6.Text = "Delete"
        Me.ExButton6.UserPainted = false
        Me.ExButton6.UseVisualStyleBackColor = false
        '
        'consolelb
        '
        Me.consolelb.BackColor = System.Drawing.Color.Black
        Me.consolelb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.consolelb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.consolelb.Font = New System.Drawing.Font("Open Sans", 9!)
        Me.consolelb.ForeColor = System.Drawing.Color.LimeGreen
        Me.consolelb.FormattingEnabled = true
        Me.consolelb.ItemHeight = 17
        Me.consolelb.Location = New System.Drawing.Point(0, 454)
        Me.consolelb.Name = "consolelb"
        Me.consolelb.Size = New System.Drawing.Size(951, 102)
        Me.consolelb.TabIndex = 2
        '
        'FileTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(951, 556)
        Me.Controls.Add(Me.ftppanel)
        Me.Controls.Add(Me.localpanel)
        Me.Controls.Add(Me.consolelb)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 500)
        Me.Name = "FileTransfer"
        Me.Text = "FTP Transferring"
        Me.localpanel.ResumeLayout(false)
        Me.panel2.ResumeLayout(false)
        Me.panel2.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.fileup,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel1.ResumeLayout(false)
        Me.ftppanel.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        CType(Me.ftpup,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel4.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents localpanel As System.Windows.Forms.Panel
    Friend WithEvents ftppanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents localfileview As System.Windows.Forms.ListView
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents consolelb As System.Windows.Forms.ListBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents fileup As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fileloc As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ftpup As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ftploc As System.Windows.Forms.TextBox
    Friend WithEvents ftpfiles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ExButton4 As CodeLab.ExButton
    Friend WithEvents ExButton5 As CodeLab.ExButton
    Friend WithEvents ExButton6 As CodeLab.ExButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
