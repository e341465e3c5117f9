''' <summary>
''' Both boxes start from the saved organisation name and key. CheckKey takes no arguments and reads
''' the settings, so the trimmed inputs are written into My.Settings before it runs. If the key is
''' accepted, Form1.isKeyOk is set, the settings are saved and the dialog closes before the alert.
''' If not, the earlier values are put back without saving and the dialog stays open for another
''' try. Button2 closes it without changing anything.
''' </summary>
Public Class keyDialog

    Private Sub keyDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.orgName
        TextBox2.Text = My.Settings.keyNum
    End Sub

    'CheckKey reads the key from the settings; a key that is refused leaves the saved one as it was
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim oldOrg As String = My.Settings.orgName
        Dim oldKey As String = My.Settings.keyNum
        My.Settings.orgName = TextBox1.Text.Trim
        My.Settings.keyNum = TextBox2.Text.Trim
        If Form1.CheckKey() Then
            Form1.isKeyOk = True
            My.Settings.Save()
            Me.Close()
            Form1.alert("The software key has been accepted." & vbNewLine & "Lesson Timer 3 is licensed for use at " & My.Settings.orgName & ".", "Software Key")
        Else
            My.Settings.orgName = oldOrg
            My.Settings.keyNum = oldKey
            Form1.alert("The software key was not accepted." & vbNewLine & "Please check the organisation name and the key.", "Software Key")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
