Imports Lesson_Timer_3

' Add to Powerpoint: the timer saved as a session, embedded with its picture, copied to the clipboard.
Public Class PowerPointTests

    Private Shared Function TemporaryFiles() As Integer
        Return Directory.GetFiles(Path.GetTempPath()).Count(Function(p) {".lt3", ".bmp", ".ico"}.Contains(Path.GetExtension(p)))
    End Function

    <Fact>
    Public Sub CreateCopiesThePictureOfTheTimerAndRemovesItsFiles()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Dim before As Integer = TemporaryFiles()
               Clipboard.Clear()
               Dim seen As String = Answer(Sub() f.ToolStripMenuItem2.PerformClick(), Sub(d) If TypeOf d Is CreatePPObj Then CType(d, CreatePPObj).Button1.PerformClick())
               Assert.Contains("The Lesson Timer object has been copied to the Clipboard", seen)
               Assert.Equal(before, TemporaryFiles())
               ' Mono's clipboard tells that it holds an image, but does not hand images back.
               Assert.True(Clipboard.ContainsImage())
           End Sub)
    End Sub

    <Fact>
    Public Sub FailureShowsTheErrorAlert()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               f.notesRTF = Nothing
               Dim seen As String = Answer(Sub() f.ToolStripMenuItem2.PerformClick(), Sub(d) If TypeOf d Is CreatePPObj Then CType(d, CreatePPObj).Button1.PerformClick())
               Assert.Contains("Create Powerpoint Object Error", seen)
               Assert.Contains("Error description", seen)
           End Sub)
    End Sub
End Class
