''' <summary>
''' Label2 shows errInfo, which the caller sets before ShowDialog. OK copies CheckBox1 into
''' Form1.hideMixMess, which decides whether later errors show this dialog.
''' </summary>
Public Class MixError

    Friend errInfo As String

    Private Sub MixError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = errInfo
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.hideMixMess = CheckBox1.Checked
        Me.Close()
    End Sub
End Class
