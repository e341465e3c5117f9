''' <summary>
''' Button1 closes the dialog. Button2 calls Form1.openWebPage and leaves the dialog open, so it can
''' be pressed again.
''' </summary>
Public Class trialExpired

    'Close button action
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    'Open webpage
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.openWebPage()
    End Sub
End Class
