''' <summary>
''' RadioButton1 and RadioButton2 are loaded as opposites of sfxCymbal, and picking a file selects
''' RadioButton2. Nothing is stored until OK, which saves the choice, the text box path and the
''' volume together. The path is saved even while the cymbal is chosen. Cancel only closes the
''' dialog.
''' </summary>
Public Class sfxDialog

    Private Sub sfxDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RadioButton1.Checked = My.Settings.sfxCymbal
        RadioButton2.Checked = Not My.Settings.sfxCymbal
        TextBox1.Text = My.Settings.sfxPath
        TrackBar1.Value = My.Settings.sfxVol
    End Sub

    'Browse for a sound file
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
            RadioButton2.Checked = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.sfxCymbal = RadioButton1.Checked
        My.Settings.sfxPath = TextBox1.Text
        My.Settings.sfxVol = TrackBar1.Value
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
