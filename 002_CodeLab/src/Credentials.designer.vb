<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Credentials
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pass = New CodeLab.garveRix.WaterMarkTextBox()
        Me.uname = New CodeLab.garveRix.WaterMarkTextBox()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "*NOTE* Your information is never shared!"
        '
        'pass
        '
        Me.pass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pass.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.pass.Location = New System.Drawing.Point(12, 60)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(312, 29)
        Me.pass.TabIndex = 8
        Me.pass.UseSystemPasswordChar = True
        Me.pass.WaterMarkColor = System.Drawing.Color.DimGray
        Me.pass.WaterMarkLocked = False
        Me.pass.WaterMarkText = "Email Password"
        '
        'uname
        '
        Me.uname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uname.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.uname.Location = New System.Drawing.Point(12, 25)
        Me.uname.Name = "uname"
        Me.uname.Size = New System.Drawing.Size(312, 29)
        Me.uname.TabIndex = 7
        Me.uname.WaterMarkColor = System.Drawing.Color.DimGray
        Me.uname.WaterMarkLocked = False
        Me.uname.WaterMarkText = "Email Address"
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton2.HoverBorder = System.Drawing.Color.DarkGray
        Me.ExButton2.HoverColor1 = System.Drawing.Color.White
        Me.ExButton2.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.Location = New System.Drawing.Point(136, 108)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.White
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.Size = New System.Drawing.Size(91, 31)
        Me.ExButton2.TabIndex = 10
        Me.ExButton2.Text = "Cancel"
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
        Me.ExButton1.Location = New System.Drawing.Point(233, 108)
        Me.ExButton1.MouseDownBorder = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton1.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.Size = New System.Drawing.Size(91, 31)
        Me.ExButton1.TabIndex = 9
        Me.ExButton1.Text = "OK"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = False
        '
        'Credentials
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 151)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.uname)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Credentials"
        Me.Text = "Enter Credentials"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pass As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents uname As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents ExButton1 As CodeLab.ExButton
End Class
