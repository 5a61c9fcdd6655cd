<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddFile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddFile))
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {".html", ".css", ".js", ".php", ".txt"})
        Me.ComboBox1.Location = New System.Drawing.Point(83, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(159, 30)
        Me.ComboBox1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.TextBox1.Location = New System.Drawing.Point(83, 47)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(159, 33)
        Me.TextBox1.TabIndex = 2
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Location = New System.Drawing.Point(167, 85)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton2.Size = New System.Drawing.Size(75, 32)
        Me.ExButton2.TabIndex = 3
        Me.ExButton2.Text = "Add"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = False
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.Location = New System.Drawing.Point(12, 85)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.Size = New System.Drawing.Size(103, 30)
        Me.ExButton1.TabIndex = 7
        Me.ExButton1.Text = "Add existing file"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.Label1.Location = New System.Drawing.Point(7, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Type:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.Label2.Location = New System.Drawing.Point(7, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 26)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Name:"
        '
        'AddFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 123)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddFile"
        Me.Text = "Add a file"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents ExButton1 As CodeLab.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
