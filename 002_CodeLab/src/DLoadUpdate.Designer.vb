<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DLoadUpdate
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CustomProgressBar1 = New CodeLab.CustomProgressBar()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(308, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Downloading the latest CodeLab..."
        '
        'CustomProgressBar1
        '
        Me.CustomProgressBar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CustomProgressBar1.Location = New System.Drawing.Point(12, 40)
        Me.CustomProgressBar1.Name = "CustomProgressBar1"
        Me.CustomProgressBar1.ProgressColor = System.Drawing.Color.DodgerBlue
        Me.CustomProgressBar1.Size = New System.Drawing.Size(308, 38)
        Me.CustomProgressBar1.TabIndex = 1
        Me.CustomProgressBar1.TextColor = System.Drawing.Color.Black
        '
        'DLoadUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 92)
        Me.Controls.Add(Me.CustomProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DLoadUpdate"
        Me.Text = "Updating CodeLab"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomProgressBar1 As CodeLab.CustomProgressBar
End Class
