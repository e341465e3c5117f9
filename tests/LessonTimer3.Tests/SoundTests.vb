Imports Lesson_Timer_3
Imports NAudio.Wave

' Sound Activated Timing: the microphone's level against the trigger line, the sensitivity knob,
' the mixer, and the branches for no device and no licence.
Public Class SoundTests

    ' 100 ms of 8 kHz 16-bit mono at the given peak.
    Private Shared Function Buffer(ByVal peak As Integer) As WaveInEventArgs
        ' 1600 bytes are 800 16-bit samples, 100 ms at 8 kHz; stepping 4 bytes writes the peak
        ' into every other sample, so 400 samples hold it and 400 stay zero.
        Dim bytes(1599) As Byte
        For i As Integer = 0 To 1599 Step 4
            BitConverter.GetBytes(CShort(peak)).CopyTo(bytes, i)
        Next
        Return New WaveInEventArgs(bytes, 1600)
    End Function

    ' Drags a knob, through its own mouse handlers, to the given fraction of its slider's height.
    Private Shared Sub Drag(ByVal knob As Control, ByVal slider As Control, ByVal place As Double)
        ' The knob is pressed at its centre, then the cursor moves to the slider's middle column
        ' at the given fraction of its height plus half the knob, e.g. 0.5 on a 200-pixel slider
        ' with a 20-pixel knob gives y 110.
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Cursor.Position = knob.PointToScreen(New Point(knob.Width \ 2, knob.Height \ 2))
        Run(knob, "OnMouseDown", press)
        Cursor.Position = slider.PointToScreen(New Point(slider.Width \ 2, CInt(slider.Height * place) + knob.Height \ 2))
        Run(knob, "OnMouseMove", press)
        Run(knob, "OnMouseUp", press)
    End Sub

    <Fact>
    Public Sub RecordedLoudnessCountsUpOnlyWhileLoud()
        Ui(Sub()
               FreshHome()
               Dim loud As String = Path.Combine(Home, "loud.raw")
               File.WriteAllBytes(loud, Buffer(30000).Buffer)
               ' WINMM_INPUT names the loud raw file before StartTimer, since the timer is already
               ' recording when it starts in Sound Activated mode.
               Environment.SetEnvironmentVariable("WINMM_INPUT", loud)
               Dim f As Form1 = StartTimer()
               f.Count_Up.PerformClick()
               Pump(800)
               ' After 800 ms of steady loud input, Up must have counted most of it; a VU bar
               ' above 90% follows from 30000 / 32768 ≈ 0.92.
               Assert.InRange(CDbl(Peek(f, "MStotal")), 300, 900)
               Assert.True(f.VUblue.Height > f.VUSlider.Height * 0.9)
               ' Down counts only through quiet, so while the input stays loud the count must
               ' hold.
               f.Count_Down.PerformClick()
               Dim held As Double = Peek(f, "MStotal")
               Pump(400)
               Assert.Equal(held, Peek(f, "MStotal"))
           End Sub)
    End Sub

    <Fact>
    Public Sub TriggerLineAndSensitivityDecideWhatIsLoud()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' Recording is stopped so only the buffers passed by hand below reach
               ' waveObj_DataAvailable.
               Run(f, "stopWaveIn")
               Drag(f.VUKnob, f.VUSlider, 0.5)
               Drag(f.MicKnob, f.MicSlider, 0.5)
               ' With the mic knob halfway down its slider, Micvol comes to about 1.0.
               Assert.Equal(1D, Math.Round(CDec(Peek(f, "Micvol")), 1))
               f.Count_Up.PerformClick()
               Dim heard As New List(Of Double)
               ' Peaks of 20000 (about 0.61 of full scale) and 12000 (about 0.37) sit either side
               ' of the trigger at half the slider, with 150 ms between buffers.
               For Each peak As Integer In {20000, 20000, 12000, 12000}
                   Run(f, "waveObj_DataAvailable", Nothing, Buffer(peak))
                   heard.Add(Peek(f, "MStotal"))
                   Threading.Thread.Sleep(150)
               Next
               ' Two loud buffers 150 ms apart add about that time; the first quiet buffer adds
               ' nothing, so heard(1), heard(2) and heard(3) are equal.
               Assert.InRange(heard(1) - heard(0), 100, 250)
               Assert.Equal(heard(2), heard(3))
               Assert.Equal(heard(1), heard(2))

               f.Count_Down.PerformClick()
               Run(f, "waveObj_DataAvailable", Nothing, Buffer(12000))
               Threading.Thread.Sleep(150)
               Run(f, "waveObj_DataAvailable", Nothing, Buffer(12000))
               ' Under Down, two quiet buffers 150 ms apart take about 150 ms off the count.
               Assert.InRange(heard(3) - CDbl(Peek(f, "MStotal")), 100, 250)

               Drag(f.MicKnob, f.MicSlider, 1.0)
               ' The mic knob at the bottom brings Micvol to 0, so even a full-scale peak of 32767
               ' never counts as loud.
               Assert.Equal(0D, Math.Round(CDec(Peek(f, "Micvol")), 1))
               f.Count_Up.PerformClick()
               Dim quiet As Double = Peek(f, "MStotal")
               Run(f, "waveObj_DataAvailable", Nothing, Buffer(32767))
               Threading.Thread.Sleep(150)
               Run(f, "waveObj_DataAvailable", Nothing, Buffer(32767))
               Assert.Equal(quiet, Peek(f, "MStotal"))
           End Sub)
    End Sub

    <Fact>
    Public Sub KnobsFollowTheirSlidersWhenTheWindowIsResized()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' place is the trigger's fraction of the slider height and must stay within 0.02
               ' after the window grows; VUfact must become the new height over 32768, the scale
               ' from a sample peak to pixels.
               Dim place As Double = CInt(Peek(f, "remVU")) / f.VUSlider.Height
               f.Height += 200
               Pump(100)
               Assert.Equal(CDec(f.VUSlider.Height / 32768), Peek(f, "VUfact"))
               Assert.InRange(CInt(Peek(f, "remVU")) / f.VUSlider.Height, place - 0.02, place + 0.02)
               Dim knob As Point = f.VUKnob.PointToScreen(New Point(f.VUKnob.Width \ 2, f.VUKnob.Height \ 2))
               Dim slider As Point = f.VUSlider.PointToScreen(Point.Empty)
               ' The knob's centre must sit within 5 pixels of remVU below the slider's top, and
               ' inside the slider's width.
               Assert.InRange(knob.Y - slider.Y, CInt(Peek(f, "remVU")) - 5, CInt(Peek(f, "remVU")) + 5)
               Assert.InRange(knob.X - slider.X, 0, f.VUSlider.Width)

               ' A knob dragged past the top of its slider stays on it.
               Drag(f.VUKnob, f.VUSlider, -0.5)
               ' After a drag past the top, growing the window must keep the knob's top at most
               ' one knob height above the slider and no lower than its bottom.
               f.Height += 100
               Pump(100)
               Assert.InRange(f.VUKnob.PointToScreen(Point.Empty).Y - f.VUSlider.PointToScreen(Point.Empty).Y, -f.VUKnob.Height, f.VUSlider.Height)
           End Sub)
    End Sub

    <Fact>
    Public Sub ChooseMixerRecordsFromTheChosenDevice()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' Picking the second device must store its name and open WaveIn on device number 1,
               ' the zero-based index of that second device; the list text shows the first
               ' device's name then a line feed.
               Dim seen As String = Answer(Sub() f.Mixer_Select.PerformClick(), Sub(d) CType(d, MixerSelect).ListBox1.SelectedItem = "Stand-in Microphone 2")
               Assert.Contains("Stand-in Microphone 1" & vbLf, seen)
               Assert.Equal("Stand-in Microphone 2", Global.Lesson_Timer_3.My.MySettings.Default.selectedMixer)
               Assert.Equal(1, CType(Peek(f, "audRef"), WaveIn).DeviceNumber)
               Assert.True(Peek(f, "isWaveIn"))
           End Sub)
    End Sub

    <Fact>
    Public Sub NoInputDeviceShowsTheMessageOnceWhenToldNotToAgain()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               ' Two presses reach Clock, so the next press, made after devices are set to 0 and
               ' the chosen mixer cleared, enters Sound Activated with no device.
               f.Toggle_Mode.PerformClick()
               f.Toggle_Mode.PerformClick()
               Environment.SetEnvironmentVariable("WINMM_DEVICES", "0")
               Global.Lesson_Timer_3.My.MySettings.Default.selectedMixer = ""
               Dim seen As String = Answer(Sub() f.Toggle_Mode.PerformClick(), Sub(d)
                                                                                 CType(d, MixError).CheckBox1.Checked = True
                                                                                 CType(d, MixError).Button1.PerformClick()
                                                                             End Sub)
               ' The message appears exactly once; ticking CheckBox1 sets hideMixMess, and the
               ' mode stays 1 with no recording.
               Assert.Equal(1, seen.Split({"No sound input device"}, StringSplitOptions.None).Length - 1)
               Assert.True(f.hideMixMess)
               Assert.Equal(1S, Peek(f, "sourceOpt"))
               Assert.False(Peek(f, "isWaveIn"))
               ' Round the modes to Sound Activated once more: no message.
               Assert.Equal("", Answer(Sub() Enumerable.Range(1, 3).ToList().ForEach(Sub(i) f.Toggle_Mode.PerformClick())))
           End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingSoundActivatedModeAfterTheTrialWarnsAndStaysInStopwatch()
        Ui(Sub()
               FreshHome()
               ' A 40-day-old stamp expires the trial, so the timer starts in Stopwatch; going on
               ' through Clock to Sound Activated brings the warning and leaves the mode at 2, not
               ' recording.
               WriteStamp(40)
               Dim f As Form1 = StartTimer()
               f.Toggle_Mode.PerformClick()
               Dim seen As String = Answer(Sub() f.Toggle_Mode.PerformClick())
               Assert.Contains("trial licence has expired", seen)
               Assert.Equal(2S, Peek(f, "sourceOpt"))
               Assert.False(Peek(f, "isWaveIn"))
           End Sub)
    End Sub
End Class
