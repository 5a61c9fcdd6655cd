<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebsitePanel
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.SuspendLayout()
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.White
        Me.ExButton1.HoverBorder = System.Drawing.Color.Red
        Me.ExButton1.HoverColor1 = System.Drawing.Color.Red
        Me.ExButton1.HoverColor2 = System.Drawing.Color.Firebrick
        Me.ExButton1.Location = New System.Drawing.Point(440, 7)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Firebrick
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.Firebrick
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.Firebrick
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Red
        Me.ExButton1.NormalColor1 = System.Drawing.Color.Red
        Me.ExButton1.NormalColor2 = System.Drawing.Color.Red
        Me.ExButton1.Size = New System.Drawing.Size(75, 32)
        Me.ExButton1.TabIndex = 0
        Me.ExButton1.Text = "Delete"
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Location = New System.Drawing.Point(359, 7)
        Me.ExButton2.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton2.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.Size = New System.Drawing.Size(75, 32)
        Me.ExButton2.TabIndex = 1
        Me.ExButton2.Text = "Open"
        '
        'WebsitePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "WebsitePanel"
        Me.Size = New System.Drawing.Size(518, 46)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExButton1 As CodeLab.ExButton
    Friend WithEvents ExButton2 As CodeLab.ExButton
End Class
