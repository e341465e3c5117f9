Imports Lesson_Timer_3

' The start: trial stamp, licence check, splash and the mode the timer starts in.
Public Class StartTests

    <Fact>
    Public Sub FreshHomeStartsA30DayTrialInSoundActivatedMode()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Assert.Equal(30S, Run(f, "getDate"))
               Assert.True(f.isKeyOk)
               Assert.Equal(1S, Peek(f, "sourceOpt"))
               Assert.True(Peek(f, "isWaveIn"))
           End Sub)
    End Sub
End Class
