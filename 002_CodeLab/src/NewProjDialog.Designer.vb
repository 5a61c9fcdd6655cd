<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewProjDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ExButton1 = New CodeLab.ExButton()
        Me.ExButton2 = New CodeLab.ExButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ExButton1
        '
        Me.ExButton1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton1.Location = New System.Drawing.Point(12, 65)
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.Size = New System.Drawing.Size(150, 32)
        Me.ExButton1.TabIndex = 0
        Me.ExButton1.Text = "Website"
        '
        'ExButton2
        '
        Me.ExButton2.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.ExButton2.Location = New System.Drawing.Point(172, 65)
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.Size = New System.Drawing.Size(150, 32)
        Me.ExButton2.TabIndex = 1
        Me.ExButton2.Text = "MelvaTra Extension"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(334, 53)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "What do you want to create?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NewProjDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 109)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewProjDialog"
        Me.Text = "New Project"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExButton1 As CodeLab.ExButton
    Friend WithEvents ExButton2 As CodeLab.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
