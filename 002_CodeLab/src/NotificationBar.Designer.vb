<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificationBar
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
        Me.cancelbtn = New CodeLab.ExButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Mainbtn = New CodeLab.ExButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AnimationTimerOpen = New System.Windows.Forms.Timer(Me.components)
        Me.AnimationTimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.UpTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cancelbtn
        '
        Me.cancelbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cancelbtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cancelbtn.CornerRadius = 0
        Me.cancelbtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cancelbtn.HoverBorder = System.Drawing.Color.Silver
        Me.cancelbtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.Location = New System.Drawing.Point(1011, 4)
        Me.cancelbtn.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.cancelbtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cancelbtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cancelbtn.Name = "cancelbtn"
        Me.cancelbtn.NormalBorder = System.Drawing.Color.LightGray
        Me.cancelbtn.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.cancelbtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.cancelbtn.Size = New System.Drawing.Size(75, 24)
        Me.cancelbtn.TabIndex = 0
        Me.cancelbtn.Text = "Dismiss"
        Me.cancelbtn.UserPainted = False
        Me.cancelbtn.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.Image = Global.CodeLab.My.Resources.Resources.AirBrowse
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 23)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Mainbtn
        '
        Me.Mainbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Mainbtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Mainbtn.CornerRadius = 0
        Me.Mainbtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Mainbtn.ForeColor = System.Drawing.Color.White
        Me.Mainbtn.HoverBorder = System.Drawing.Color.Silver
        Me.Mainbtn.HoverColor1 = System.Drawing.SystemColors.Highlight
        Me.Mainbtn.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.Mainbtn.Location = New System.Drawing.Point(858, 4)
        Me.Mainbtn.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.Mainbtn.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.Mainbtn.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.Mainbtn.Name = "Mainbtn"
        Me.Mainbtn.NormalBorder = System.Drawing.Color.Transparent
        Me.Mainbtn.NormalColor1 = System.Drawing.SystemColors.Highlight
        Me.Mainbtn.NormalColor2 = System.Drawing.SystemColors.Highlight
        Me.Mainbtn.Size = New System.Drawing.Size(147, 24)
        Me.Mainbtn.TabIndex = 2
        Me.Mainbtn.Text = "Open"
        Me.Mainbtn.UserPainted = False
        Me.Mainbtn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.1!)
        Me.Label1.Location = New System.Drawing.Point(38, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(814, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Example notification text"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1089, 1)
        Me.Panel1.TabIndex = 4
        '
        'AnimationTimerOpen
        '
        Me.AnimationTimerOpen.Interval = 20
        '
        'AnimationTimerClose
        '
        Me.AnimationTimerClose.Interval = 20
        '
        'UpTimer
        '
        Me.UpTimer.Enabled = True
        Me.UpTimer.Interval = 1000
        '
        'NotificationBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Mainbtn)
        Me.Controls.Add(Me.cancelbtn)
        Me.Name = "NotificationBar"
        Me.Size = New System.Drawing.Size(1089, 31)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cancelbtn As CodeLab.ExButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Mainbtn As CodeLab.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AnimationTimerOpen As System.Windows.Forms.Timer
    Friend WithEvents AnimationTimerClose As System.Windows.Forms.Timer
    Friend WithEvents UpTimer As System.Windows.Forms.Timer

End Class
