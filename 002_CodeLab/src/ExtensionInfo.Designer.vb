<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtensionInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtensionInfo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.WaterMarkTextBox4 = New CodeLab.garveRix.WaterMarkTextBox()
        Me.WaterMarkTextBox3 = New CodeLab.garveRix.WaterMarkTextBox()
        Me.WaterMarkTextBox2 = New CodeLab.garveRix.WaterMarkTextBox()
        Me.WaterMarkTextBox1 = New CodeLab.garveRix.WaterMarkTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 53)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Extension Information"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 200)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(244, 30)
        Me.ComboBox1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(0, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 31)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Popup Size"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.White
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.Location = New System.Drawing.Point(12, 320)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.Gainsboro
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.Gainsboro
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.White
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.Size = New System.Drawing.Size(244, 31)
        Me.ExButton1.TabIndex = 11
        Me.ExButton1.Text = "Save information"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = False
        '
        'WaterMarkTextBox4
        '
        Me.WaterMarkTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaterMarkTextBox4.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.WaterMarkTextBox4.Location = New System.Drawing.Point(137, 278)
        Me.WaterMarkTextBox4.Name = "WaterMarkTextBox4"
        Me.WaterMarkTextBox4.Size = New System.Drawing.Size(119, 29)
        Me.WaterMarkTextBox4.TabIndex = 9
        Me.WaterMarkTextBox4.WaterMarkColor = System.Drawing.Color.DimGray
        Me.WaterMarkTextBox4.WaterMarkLocked = False
        Me.WaterMarkTextBox4.WaterMarkText = "Height"
        '
        'WaterMarkTextBox3
        '
        Me.WaterMarkTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaterMarkTextBox3.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.WaterMarkTextBox3.Location = New System.Drawing.Point(12, 278)
        Me.WaterMarkTextBox3.Name = "WaterMarkTextBox3"
        Me.WaterMarkTextBox3.Size = New System.Drawing.Size(119, 29)
        Me.WaterMarkTextBox3.TabIndex = 8
        Me.WaterMarkTextBox3.WaterMarkColor = System.Drawing.Color.DimGray
        Me.WaterMarkTextBox3.WaterMarkLocked = False
        Me.WaterMarkTextBox3.WaterMarkText = "Width"
        '
        'WaterMarkTextBox2
        '
        Me.WaterMarkTextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterMarkTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaterMarkTextBox2.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.WaterMarkTextBox2.Location = New System.Drawing.Point(12, 106)
        Me.WaterMarkTextBox2.Multiline = True
        Me.WaterMarkTextBox2.Name = "WaterMarkTextBox2"
        Me.WaterMarkTextBox2.Size = New System.Drawing.Size(244, 88)
        Me.WaterMarkTextBox2.TabIndex = 6
        Me.WaterMarkTextBox2.WaterMarkColor = System.Drawing.Color.DimGray
        Me.WaterMarkTextBox2.WaterMarkLocked = False
        Me.WaterMarkTextBox2.WaterMarkText = "Extension Description"
        '
        'WaterMarkTextBox1
        '
        Me.WaterMarkTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterMarkTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaterMarkTextBox1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.WaterMarkTextBox1.Location = New System.Drawing.Point(12, 71)
        Me.WaterMarkTextBox1.Name = "WaterMarkTextBox1"
        Me.WaterMarkTextBox1.Size = New System.Drawing.Size(244, 29)
        Me.WaterMarkTextBox1.TabIndex = 5
        Me.WaterMarkTextBox1.WaterMarkColor = System.Drawing.Color.DimGray
        Me.WaterMarkTextBox1.WaterMarkLocked = False
        Me.WaterMarkTextBox1.WaterMarkText = "Extension Name"
        '
        'ExtensionInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 363)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.WaterMarkTextBox4)
        Me.Controls.Add(Me.WaterMarkTextBox3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.WaterMarkTextBox2)
        Me.Controls.Add(Me.WaterMarkTextBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ExtensionInfo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WaterMarkTextBox1 As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents WaterMarkTextBox2 As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents WaterMarkTextBox3 As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents WaterMarkTextBox4 As CodeLab.garveRix.WaterMarkTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExButton1 As CodeLab.ExButton
End Class
