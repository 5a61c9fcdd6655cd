<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPSiteManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTPSiteManager))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(20, 20)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(538, 297)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(21, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(536, 65)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "You have not registered an FTP login! Click below to create one!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.White
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.Location = New System.Drawing.Point(398, 323)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.White
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.Size = New System.Drawing.Size(160, 32)
        Me.ExButton2.TabIndex = 2
        Me.ExButton2.Text = "Connect a new FTP site"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = False
        '
        'FTPSiteManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(578, 367)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FTPSiteManager"
        Me.Padding = New System.Windows.Forms.Padding(20, 20, 20, 50)
        Me.Text = "FTP Manager"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExButton2 As CodeLab.ExButton
End Class
