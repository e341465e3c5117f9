Public Class notes

    'Opens where it was last, with the notes kept by Form1
    Private Sub notes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.extraW > 0 Then
            Me.Bounds = New Rectangle(Form1.extraX, Form1.extraY, Form1.extraW, Form1.extraH)
        End If
        If Form1.notesRTF <> "" Then
            RTB1.Rtf = Form1.notesRTF
        End If
    End Sub

    ' Only a window that is shown records its place, not one still being built.
    Private Sub notes_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        If Me.Visible And Me.WindowState = FormWindowState.Normal Then
            Form1.extraX = Me.Left
            Form1.extraY = Me.Top
            Form1.extraW = Me.Width
            Form1.extraH = Me.Height
        End If
    End Sub

    Private Sub notes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.notesRTF = RTB1.Rtf
    End Sub
End Class
