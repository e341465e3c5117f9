<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eulaCheck
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(20, 12)
        Me.Label1.Size = New System.Drawing.Size(480, 24)
        Me.Label1.Text = "Please read the licence agreement, then Accept or Decline."
        Me.Label1.Name = "Label1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(23, 40)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(474, 230)
        Me.TextBox1.Text = "LESSON TIMER 3 LICENCE AGREEMENT" & vbCrLf & "" & vbCrLf & "This software is licensed, not sold. You may install and use it on computers at your school or organisation. You may use every feature free for a trial period of 30 days; after that Sound Activated Timing needs a software key, while the Stopwatch and Clock stay available." & vbCrLf & "" & vbCrLf & "You may not sell, rent or pass on the software or a software key, nor modify or reverse engineer it." & vbCrLf & "" & vbCrLf & "The software is provided as it is, without warranty of any kind. Sound Activated Timing depends on the microphone and mixer of the computer, and the author is not liable for any loss or decision arising from its use."
        Me.TextBox1.Name = "TextBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(316, 284)
        Me.Button1.Size = New System.Drawing.Size(85, 30)
        Me.Button1.Text = "Accept"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(412, 284)
        Me.Button2.Size = New System.Drawing.Size(85, 30)
        Me.Button2.Text = "Decline"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        '
        'eulaCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 330)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.BackgroundImage = My.Resources.Resources.alertback1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Name = "eulaCheck"
        Me.Text = "Licence Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
