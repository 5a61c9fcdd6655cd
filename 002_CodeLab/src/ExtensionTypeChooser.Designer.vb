<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtensionTypeChooser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtensionTypeChooser))
        Me.ExButton1 = New CodeLab.ExButton()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ExButton3 = New CodeLab.ExButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.Location = New System.Drawing.Point(12, 65)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.Size = New System.Drawing.Size(128, 32)
        Me.ExButton1.TabIndex = 0
        Me.ExButton1.Text = "Popup"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.Location = New System.Drawing.Point(146, 65)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.Size = New System.Drawing.Size(128, 32)
        Me.ExButton2.TabIndex = 1
        Me.ExButton2.Text = "JavaScript Inject"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton3.Location = New System.Drawing.Point(281, 65)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.Size = New System.Drawing.Size(128, 32)
        Me.ExButton3.TabIndex = 2
        Me.ExButton3.Text = "Background Script"
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(421, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Choose extension type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExtensionTypeChooser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 109)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExButton3)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExtensionTypeChooser"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExButton1 As CodeLab.ExButton
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents ExButton3 As CodeLab.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
