<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.Location = New System.Drawing.Point(12, 9)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(90, 13)
        Me.l2.TabIndex = 0
        Me.l2.Text = "TRIAL VERSION "
        '
        'main1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 41)
        Me.Controls.Add(Me.l2)
        Me.Name = "main1"
        Me.Text = "4 IN 1 Folder Locker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l2 As System.Windows.Forms.Label
End Class
