''' <summary>
''' The colour is kept only in Button3's BackColor until OK, so Cancel throws away any colour that
''' was picked. OK saves both checkboxes and applies them at once to Form1's ToolTip1 and TopMost.
''' It calls form1Colour only when the colour differs from Form1.currentColour. The colour itself is
''' not written to the settings here.
''' </summary>
Public Class optionsDialog

    Private Sub optionsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button3.BackColor = Form1.currentColour
        CheckBox1.Checked = My.Settings.showToolTips
        CheckBox2.Checked = My.Settings.keepOnTop
    End Sub

    'Choose the timer colour
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ColorDialog1.Color = Button3.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Button3.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.showToolTips = CheckBox1.Checked
        My.Settings.keepOnTop = CheckBox2.Checked
        My.Settings.Save()
        Form1.ToolTip1.Active = My.Settings.showToolTips
        Form1.TopMost = My.Settings.keepOnTop
        If Button3.BackColor <> Form1.currentColour Then
            Form1.currentColour = Button3.BackColor
            Form1.form1Colour(Form1.currentColour)
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
