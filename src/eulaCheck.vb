''' <summary>
''' Accept records eulaOK and saves it before calling Form1.eulaFunction(False), and Decline calls
''' eulaFunction(True). Both buttons close this dialog before that call.
''' </summary>
Public Class eulaCheck

    'Accept
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.eulaOK = True
        My.Settings.Save()
        Me.Close()
        Form1.eulaFunction(False)
    End Sub

    'Decline closes the program
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Form1.eulaFunction(True)
    End Sub
End Class
