Imports Lesson_Timer_3

' The start: the trial stamp, the licence check, the splash, the EULA and the mode the timer starts in.
Public Class StartTests

    <Fact>
    Public Sub FreshHomeStartsA30DayTrialInSoundActivatedMode()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' A fresh home gives getDate 30 days left, a passing key check, the trial splash
               ' and reminder text, and a visible timer in Sound Activated mode that is recording.
               Assert.Equal(30S, Run(f, "getDate"))
               Assert.True(f.isKeyOk)
               Assert.Contains("30 Day Trial Version License", SplashText)
               Assert.Equal(1.0, f.Opacity)
               Assert.Equal(FormWindowState.Normal, f.WindowState)
               Assert.Equal(1S, Peek(f, "sourceOpt"))
               Assert.True(Peek(f, "isWaveIn"))
               Assert.Equal("30 day trial license, 30 days remain", Global.Lesson_Timer_3.My.MyProject.Forms.trialReminder.Label1.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub StampOlderThan30DaysExpiresTheTrialAndStartsInStopwatchMode()
        Ui(Sub()
               FreshHome()
               ' A stamp 40 days old is past the 30-day trial: getDate gives -1, isKeyOk is False,
               ' and the timer starts in Stopwatch with active button 2 and manualCycle running
               ' instead of recording.
               WriteStamp(40)
               Dim f As Form1 = StartTimer()
               Assert.Equal(-1S, Run(f, "getDate"))
               Assert.False(f.isKeyOk)
               Assert.Contains("30 Day Trial Version License Expired", SplashText)
               Assert.Equal(2S, Peek(f, "sourceOpt"))
               Assert.Equal(CByte(2), Peek(f, "activeButId"))
               Assert.True(f.manualCycle.Enabled)
               Assert.False(Peek(f, "isWaveIn"))
           End Sub)
    End Sub

    <Fact>
    Public Sub EulaAcceptShowsTheReminderAndDeclineEndsTheProgram()
        Ui(Sub()
               FreshHome()
               ' eulaOK is cleared so the start asks again; Button1 accepts, stores eulaOK and
               ' goes on to the trial reminder, while Button2 at the second start disposes the
               ' form.
               Global.Lesson_Timer_3.My.MySettings.Default.eulaOK = False
               Dim f As Form1 = StartTimer()
               Global.Lesson_Timer_3.My.MyProject.Forms.eulaCheck.Button1.PerformClick()
               Assert.True(Global.Lesson_Timer_3.My.MySettings.Default.eulaOK)
               Assert.True(Global.Lesson_Timer_3.My.MyProject.Forms.trialReminder.Visible)

               Global.Lesson_Timer_3.My.MySettings.Default.eulaOK = False
               f = StartTimer()
               Global.Lesson_Timer_3.My.MyProject.Forms.eulaCheck.Button2.PerformClick()
               Assert.True(f.IsDisposed)
           End Sub)
    End Sub

    <Fact>
    Public Sub CheckKeyRefusesAMadeUpKeyAndAMalformedOne()
        Ui(Sub()
               FreshHome()
               ' CheckKey runs on a Form1 that is never started, with the settings written
               ' directly; both a made-up 20-character key and a 4-character one are refused, and
               ' the form is disposed by hand.
               Dim f As New Form1
               Global.Lesson_Timer_3.My.MySettings.Default.orgName = "Hill School"
               Global.Lesson_Timer_3.My.MySettings.Default.keyNum = "0123456789abcdef0123"
               Assert.False(f.CheckKey())
               Global.Lesson_Timer_3.My.MySettings.Default.keyNum = "0123"
               Assert.False(f.CheckKey())
               f.Dispose()
           End Sub)
    End Sub
End Class
