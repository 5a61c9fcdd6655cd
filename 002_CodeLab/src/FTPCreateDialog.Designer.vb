<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPCreateDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTPCreateDialog))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.uname = New CodeLab.garveRix.WaterMarkTextBox()
        Me.host = New CodeLab.garveRix.WaterMarkTextBox()
        Me.pass = New CodeLab.garveRix.WaterMarkTextBox()
        Me.port = New CodeLab.garveRix.WaterMarkTextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.nametxt = New CodeLab.garveRix.WaterMarkTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 16.0!)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(387, 66)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Please enter the following info:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uname
        '
        Me.uname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uname.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.uname.Location = New System.Drawing.Point(12, 144)
        Me.uname.Name = "uname"
        Me.uname.Size = New System.Drawing.Size(363, 29)
        Me.uname.TabIndex = 10
        Me.uname.WaterMarkColor = System.Drawing.Color.DimGray
        Me.uname.WaterMarkLocked = False
        Me.uname.WaterMarkText = "FTP Username"
        '
        'host
        '
        Me.host.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.host.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.host.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.host.Location = New System.Drawing.Point(12, 109)
        Me.host.Name = "host"
        Me.host.Size = New System.Drawing.Size(363, 29)
        Me.host.TabIndex = 9
        Me.host.WaterMarkColor = System.Drawing.Color.DimGray
        Me.host.WaterMarkLocked = False
        Me.host.WaterMarkText = "Host URL"
        '
        'pass
        '
        Me.pass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pass.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.pass.Location = New System.Drawing.Point(12, 179)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(363, 29)
        Me.pass.TabIndex = 11
        Me.pass.UseSystemPasswordChar = True
        Me.pass.WaterMarkColor = System.Drawing.Color.DimGray
        Me.pass.WaterMarkLocked = False
        Me.pass.WaterMarkText = "FTP Password"
        '
        'port
        '
        Me.port.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.port.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.port.Location = New System.Drawing.Point(313, 214)
        Me.port.Name = "port"
        Me.port.ReadOnly = True
        Me.port.Size = New System.Drawing.Size(62, 29)
        Me.port.TabIndex = 12
        Me.port.Text = "21"
        Me.port.WaterMarkColor = System.Drawing.Color.DimGray
        Me.port.WaterMarkLocked = False
        Me.port.WaterMarkText = "Port"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(12, 219)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(119, 21)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "Use custom port"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Location = New System.Drawing.Point(260, 277)
        Me.ExButton2.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton2.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.Size = New System.Drawing.Size(115, 36)
        Me.ExButton2.TabIndex = 14
        Me.ExButton2.Text = "OK"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = False
        '
        'nametxt
        '
        Me.nametxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nametxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nametxt.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.nametxt.Location = New System.Drawing.Point(12, 74)
        Me.nametxt.Name = "name"
        Me.nametxt.Size = New System.Drawing.Size(363, 29)
        Me.nametxt.TabIndex = 15
        Me.nametxt.WaterMarkColor = System.Drawing.Color.DimGray
        Me.nametxt.WaterMarkLocked = False
        Me.nametxt.WaterMarkText = "Website Name"
        '
        'FTPCreateDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(387, 325)
        Me.Controls.Add(Me.nametxt)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.port)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.uname)
        Me.Controls.Add(Me.host)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.DodgerBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FTPCreateDialog"
        Me.Text = "New FTP Site"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uname As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents host As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents pass As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents port As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents nametxt As CodeLab.garveRix.WaterMarkTextBox
End Class
