<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class notes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'RTB1
        '
        Me.RTB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!)
        Me.RTB1.Name = "RTB1"
        '
        'notes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 300)
        Me.Controls.Add(Me.RTB1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(100, 100)
        Me.ShowInTaskbar = False
        Me.Name = "notes"
        Me.Text = "Lesson Notes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
End Class
