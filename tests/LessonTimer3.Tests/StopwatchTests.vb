Imports Lesson_Timer_3

' Stopwatch and Clock modes, the buttons, the mode button, Edit Time, the title and the sound effect.
Public Class StopwatchTests

    ''' <summary>
    ''' Starts a timer in a fresh home and presses the mode button once, moving from Sound
    ''' Activated, mode 1, to Stopwatch, mode 2.
    ''' </summary>
    Private Shared Function Stopwatch() As Form1
        FreshHome()
        Dim f As Form1 = StartTimer()
        f.Toggle_Mode.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub UpCountsStopHoldsAndDownReachesZeroWithTheCymbal()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               ' About 600 ms of Up must give 400 to 1000 ms; Stop holds it, and Down then counts
               ' back to exactly 0, where the active button returns to 2 and the cymbal plays at
               ' volume 100.
               f.Count_Up.PerformClick()
               Pump(600)
               f.Stop_Count.PerformClick()
               Dim held As Double = Peek(f, "MStotal")
               Assert.InRange(held, 400, 1000)
               Pump(200)
               Assert.Equal(held, Peek(f, "MStotal"))

               f.Count_Down.PerformClick()
               Pump(300)
               Assert.InRange(CDbl(Peek(f, "MStotal")), 1, held - 200)
               ' Pumping for as long as the held count is enough, since Down has already taken
               ' some of it off.
               Pump(CInt(held))
               Assert.Equal(0.0, Peek(f, "MStotal"))
               Assert.Equal(CByte(2), Peek(f, "activeButId"))
               Assert.EndsWith("cymbal.wav", f.AxWindowsMediaPlayer1.URL)
               Assert.Equal(100, f.AxWindowsMediaPlayer1.settings.volume)
           End Sub)
    End Sub

    ' Up counts while isCount, Down while not; a button that does not count keeps timeStamp.
    <Theory>
    <InlineData(1, True, 1)>
    <InlineData(1, False, 0)>
    <InlineData(3, False, -1)>
    <InlineData(3, True, 0)>
    <InlineData(2, True, 0)>
    Public Sub TimerCountsOnlyWhileTheActiveButtonCounts(ByVal button As Byte, ByVal loud As Boolean, ByVal direction As Integer)
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               ' manualCycle is stopped so only the single timer call below changes the count.
               f.manualCycle.Stop()
               ' timeStamp set 500 ms back makes one timer call change MStotal by about direction
               ' × 500, e.g. Up while loud adds about 500; a counting call moves timeStamp on, any
               ' other leaves it as set.
               Dim before As Date = Now.AddMilliseconds(-500)
               Poke(f, "MStotal", 10000.0)
               Poke(f, "activeButId", button)
               Poke(f, "isCount", loud)
               Poke(f, "timeStamp", before)
               Run(f, "timer")
               Assert.InRange(CDbl(Peek(f, "MStotal")) - 10000, direction * 500 - 100, direction * 500 + 100)
               Assert.Equal(direction = 0, CDate(Peek(f, "timeStamp")) = before)
           End Sub)
    End Sub

    <Fact>
    Public Sub ResetZeroesTheCount()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               Poke(f, "MStotal", 83450.0)
               ' Reset zeroes the count at once and starts ClearWaitTimer, which must be off again
               ' within 300 ms.
               f.Reset_Count.PerformClick()
               Assert.Equal(0.0, Peek(f, "MStotal"))
               Assert.True(f.ClearWaitTimer.Enabled)
               Pump(300)
               Assert.False(f.ClearWaitTimer.Enabled)
           End Sub)
    End Sub

    ' Sound Activated -> Stopwatch -> Clock -> Sound Activated, recording only in Sound Activated.
    <Fact>
    Public Sub ModeButtonCyclesTheThreeModes()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Dim modes As New List(Of String)
               For i As Integer = 1 To 3
                   ' Each press of Options moves to the next mode; each string holds sourceOpt,
                   ' isWaveIn and manualCycle.Enabled, so recording runs only in mode 1 and
                   ' manualCycle only in modes 2 and 3.
                   Run(f.Options, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   modes.Add(Peek(f, "sourceOpt") & " " & Peek(f, "isWaveIn") & " " & f.manualCycle.Enabled)
               Next
               Assert.Equal({"2 False True", "3 False True", "1 True False"}, modes)
           End Sub)
    End Sub

    ' Up held through silence in Sound Activated mode: Stopwatch counts only from the change.
    <Fact>
    Public Sub ModeChangeStartsTheCountAfresh()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' Up in Sound Activated with no sound keeps the count at 0; after the switch to
               ' Stopwatch, 200 ms must count but the silent 600 ms must not, hence the upper
               ' bound of 450.
               f.Count_Up.PerformClick()
               Pump(600)
               Assert.Equal(0.0, Peek(f, "MStotal"))
               f.Toggle_Mode.PerformClick()
               Pump(200)
               Assert.InRange(CDbl(Peek(f, "MStotal")), 1, 450)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeOfDay()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               f.Toggle_Mode.PerformClick()
               Pump(150)
               ' digs is indexed by digit value: digit1 and digit2 show the hour's tens and ones,
               ' digit3 the minutes' tens.
               Dim digs As Image() = Peek(f, "digs")
               Assert.Same(digs(Now.Hour \ 10), f.digit1.Image)
               Assert.Same(digs(Now.Hour Mod 10), f.digit2.Image)
               Assert.Same(digs(Now.Minute \ 10), f.digit3.Image)
           End Sub)
    End Sub

    <Fact>
    Public Sub EditTimeTakesTypedDigitsUnderTheCaret()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               f.Count_Up.PerformClick()
               f.Edit_Time.PerformClick()
               ' Editing stops the count, with active button 2, and shows caret1; a caret counts
               ' as shown when its pixel (7, 60) has alpha 255 and as hidden at alpha 0.
               Assert.Equal(CByte(2), Peek(f, "activeButId"))
               Assert.Equal(255, CType(f.caret1.Image, Bitmap).GetPixel(7, 60).A)
               For Each c As Char In "0123"
                   Run(f, "OnKeyPress", New KeyPressEventArgs(c))
               Next
               ' Four typed digits move the caret from the first place to the fifth; Enter ends
               ' editing, and 0, 1, 2, 3 in the first four places give 1 min 23 s, that is 83000
               ' ms.
               Assert.Equal(5, Peek(f, "isEditing"))
               Assert.Equal(255, CType(f.caret5.Image, Bitmap).GetPixel(7, 60).A)
               Assert.Equal(0, CType(f.caret1.Image, Bitmap).GetPixel(7, 60).A)
               Run(f, "ProcessDialogKey", Keys.Enter)
               Assert.Equal(0, Peek(f, "isEditing"))
               Assert.Equal(83000.0, Peek(f, "MStotal"))

               ' Clicking digit6 and typing 7 adds 70 ms, so that place counts tens of
               ' milliseconds; one typed digit there also ends editing.
               Run(f.digit6, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
               Run(f, "OnKeyPress", New KeyPressEventArgs("7"c))
               Assert.Equal(83070.0, Peek(f, "MStotal"))
               Assert.Equal(0, Peek(f, "isEditing"))

               ' In Clock mode Edit Time starts no editing.
               f.Toggle_Mode.PerformClick()
               f.Edit_Time.PerformClick()
               Assert.Equal(0, Peek(f, "isEditing"))
           End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheTitleAsksForItsText()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               ' Text typed in the title dialog and accepted becomes both the label and defName;
               ' answered with Cancel, neither changes.
               Answer(Sub() Run(f.TitleLabel, "OnClick", EventArgs.Empty), Sub(d) Descendants(d).OfType(Of TextBox).First().Text = "Year 9 Maths")
               Assert.Equal("Year 9 Maths", f.TitleLabel.Text)
               Assert.Equal("Year 9 Maths", f.defName)
               Answer(Sub() Run(f.TitleLabel, "OnClick", EventArgs.Empty), Sub(d) Descendants(d).OfType(Of TextBox).First().Text = "oops", "Cancel")
               Assert.Equal("Year 9 Maths", f.TitleLabel.Text)
               Assert.Equal("Year 9 Maths", f.defName)
           End Sub)
    End Sub

    <Fact>
    Public Sub ChosenSoundEffectPlaysAtItsVolume()
        Ui(Sub()
               Dim f As Form1 = Stopwatch()
               Answer(Sub() f.Sound_Effect.PerformClick(), Sub(d)
                                                              Dim s As sfxDialog = d
                                                              s.RadioButton2.Checked = True
                                                              s.TextBox1.Text = "/tmp/bell.wav"
                                                              s.TrackBar1.Value = 40
                                                          End Sub)
               ' Choosing RadioButton2 clears sfxCymbal; a 50 ms Down then reaches zero within 300
               ' ms and plays the typed file at the track bar's volume of 40.
               Assert.False(Global.Lesson_Timer_3.My.MySettings.Default.sfxCymbal)
               Poke(f, "MStotal", 50.0)
               f.Count_Down.PerformClick()
               Pump(300)
               Assert.Equal("/tmp/bell.wav", f.AxWindowsMediaPlayer1.URL)
               Assert.Equal(40, f.AxWindowsMediaPlayer1.settings.volume)
           End Sub)
    End Sub
End Class
