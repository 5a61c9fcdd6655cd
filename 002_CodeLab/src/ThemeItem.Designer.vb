<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThemeItem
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
        Me.labcontainer = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.check = New System.Windows.Forms.Panel
        Me.labcontainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'labcontainer
        '
        Me.labcontainer.BackColor = System.Drawing.SystemColors.Control
        Me.labcontainer.Controls.Add(Me.Label1)
        Me.labcontainer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labcontainer.ForeColor = System.Drawing.Color.White
        Me.labcontainer.Location = New System.Drawing.Point(0, 225)
        Me.labcontainer.Name = "labcontainer"
        Me.labcontainer.Size = New System.Drawing.Size(475, 35)
        Me.labcontainer.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(425, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Theme Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'check
        '
        Me.check.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.check.BackColor = System.Drawing.Color.Transparent
        Me.check.BackgroundImage = Global.CodeLab.My.Resources.Resources.checkmark_circle
        Me.check.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.check.Location = New System.Drawing.Point(4, 3)
        Me.check.Name = "check"
        Me.check.Size = New System.Drawing.Size(468, 214)
        Me.check.TabIndex = 3
        Me.check.Visible = False
        '
        'ThemeItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.labcontainer)
        Me.Controls.Add(Me.check)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(10)
        Me.Name = "ThemeItem"
        Me.Size = New System.Drawing.Size(475, 260)
        Me.labcontainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents check As System.Windows.Forms.Panel
    Friend WithEvents labcontainer As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
