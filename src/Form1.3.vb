Imports NAudio.Wave
Imports System.Security.Cryptography
Imports System.IO
Imports System.Web
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub dateStamp()
        'Sets creation date of settings as a date stamp. The hope is that this gets copied into user.config file early in the process of lifetime and copied into new files if file gets copied.
        Dim licFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"

        Try
            If Not File.Exists(licFilePath) Then
                Dim licFile As String = ""

                Dim randObj As New Random
                ' Changing any trigger index or field width here moves the fixed offsets read back
                ' in getDate.
                For i As Integer = 0 To 1000
                    If i = 400 Then
                        licFile = licFile & Now.ToString("yyyy")
                    ElseIf i = 600 Then
                        licFile = licFile & Now.ToString("MM")
                    ElseIf i = 800 Then
                        licFile = licFile & Now.ToString("dd")
                    ElseIf i = 900 Then
                        licFile = licFile & Now.ToString("HH")
                    ElseIf i = 950 Then
                        licFile = licFile & Now.ToString("mm")
                    Else
                        ' Filler is character codes 32 to 254. Reading back by index relies on
                        ' each one coming back as exactly one character.
                        licFile = licFile & Chr(Convert.ToInt32(randObj.Next(32, 255)))
                    End If
                Next

                Dim sw As New StreamWriter(licFilePath)
                sw.Write(licFile)
                sw.Close()

                ' The two flags are separate bits, so adding them equals Or.
                File.SetAttributes(licFilePath, FileAttributes.Hidden + FileAttributes.System)
            End If
        Catch

        End Try

        ' "-2" marks a stamp not yet written, so the first run date is never overwritten.
        If My.Settings.audChk = "-2" Then
            'If already written in user.config, don't overwrite
            My.Settings.audChk = Now.ToString("yyyyMMddHHmm")
        End If

        My.Settings.Save()
    End Sub

    Private Function getDate() As Short
        Dim daysLeft As Integer = -1

        Dim licFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"

        If File.Exists(licFilePath) Then
            Dim strDay, strMonth, strYear, strHour, strMinute As String
            Dim dayDiff As Integer

            'File Found. Let's see how many days since first opened
            Try
                Dim sr As New IO.StreamReader(licFilePath)
                Dim content As String = sr.ReadToEnd
                sr.Close()

                'Check date created stamp to see if installed within last X days, not just now.
                'If yes, calculate difference in days. If no, cancel use.
                strYear = content.Substring(400, 4)
                ' Offsets follow from the writer loop: 400 filler characters, year at 400-403,
                ' then each earlier field shifts the next one by its width minus one, giving month
                ' 603, day 804, hour 905, minute 956. The file is 1008 characters long.
                strMonth = content.Substring(603, 2)
                strDay = content.Substring(804, 2)
                strHour = content.Substring(905, 2)
                strMinute = content.Substring(956, 2)

                Dim strDateDiff As New DateTime(strYear, strMonth, strDay, strHour, strMinute, 0)

                ' Math.Round rounds halves to even, so 10.5 days counts as 10 and 11.5 as 12. With
                ' licDur 30 and 10.6 days elapsed, 19 days are left.
                dayDiff = Math.Round(Math.Round((DateAndTime.Now.Subtract(strDateDiff).TotalDays)))
                ' A stamp in the future gives a negative difference and counts as expired, the
                ' same as running past licDur. On the last day this returns 0, not -1.
                If dayDiff <= licDur And dayDiff >= 0 Then
                    daysLeft = licDur - dayDiff
                End If
            Catch

            End Try
        Else
            'File not found, but maybe it's been deleted. Check the date stamp in the settings
            Try
                Dim myproperties = My.Settings
                Dim strDay, strMonth, strYear, strHour, strMinute As String
                Dim dayDiff As Integer

                ' audChk holds yyyyMMddHHmm. While it is still "-2" the Substring calls throw, and
                ' the Catch leaves the result at -1.
                strYear = myproperties.audChk.Substring(0, 4)
                strMonth = myproperties.audChk.Substring(4, 2)
                strDay = myproperties.audChk.Substring(6, 2)
                strHour = myproperties.audChk.Substring(8, 2)
                strMinute = myproperties.audChk.Substring(10, 2)

                Dim strDateDiff As New DateTime(strYear, strMonth, strDay, strHour, strMinute, 0)
                Dim ts As New TimeSpan
                ts = DateAndTime.Now.Subtract(strDateDiff)

                dayDiff = Math.Round(Math.Round(ts.TotalDays))
                If dayDiff <= licDur And dayDiff >= 0 Then
                    daysLeft = licDur - dayDiff
                End If
                myproperties = Nothing
            Catch

            End Try
        End If

        Return daysLeft

    End Function

    Friend Function CheckKey() As Boolean
        Dim isValid As Boolean = False

        If My.Settings.keyNum.Length = 20 And My.Settings.orgName <> "" Then
            'basic validation
            Dim randoNum As String = My.Settings.keyNum.Substring(3, 1) & My.Settings.keyNum.Substring(13, 1)
            Dim i As Integer
            Dim numBytes As Integer
            Dim binToHex As Integer
            Dim bytePreSalt As Byte() = System.Text.Encoding.ASCII.GetBytes("x7^hjLP9%57d" & randoNum)
            Dim strHex As String = ""

            Try
                Dim pbkdf2 As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(My.Settings.orgName, bytePreSalt)
                ' 10 bytes give 20 hex characters, the full key length before the two free
                ' characters replace two of them.
                Dim salt As Byte() = pbkdf2.GetBytes(10) 'Output 10 bytes

                'Read bytes and feed into High-Low char array, then append to output string
                For i = 0 To salt.GetUpperBound(0)
                    numBytes = salt(i) And 15
                    binToHex = (salt(i) And 240) >> 4

                    strHex = strHex & String.Format("{0:x}", binToHex) 'convert to hex but output as string (so we can swap chars)
                    strHex = strHex & String.Format("{0:x}", numBytes)
                Next

                'Insert random digits to produce key
                Dim outPutKey As String = strHex
                ' The key is rebuilt in the same 20-character layout: hex 0-2, first key digit,
                ' hex 5-13, second key digit, hex 14-19 (3+1+9+1+6 = 20). Hex characters 3 and 4
                ' are dropped, so the digits land back at positions 3 and 13.
                outPutKey = strHex.Substring(0, 3) & randoNum.Substring(0, 1) & strHex.Substring(5, 9) & randoNum.Substring(1, 1) & strHex.Substring(14, 6)

                If outPutKey = My.Settings.keyNum Then
                    isValid = True
                End If
            Catch

            End Try
        End If

        Return isValid
    End Function

    Private Sub splashTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles splashTimer.Tick
        splashTimer.Stop()
        Splash.Dispose()
        ' The trial reminder only appears once the EULA has been accepted.
        If Not My.Settings.eulaOK Then
            eulaCheck.Visible = True
        Else
            If alTxt <> "" Then
                showReminder()
            End If
        End If
    End Sub

    Friend Sub eulaFunction(ByVal closeAll As Boolean)
        If closeAll = False Then
            If alTxt <> "" Then
                'Show trial license reminder
                showReminder()
            End If
        Else
            Me.Dispose()
        End If
    End Sub

    Private Sub showReminder()
        trialReminder.Visible = True
        trialReminder.Label2.Text = "Please remember you can continue to use Lesson Timer 3 after " & licDur & " days, but several features will be unavailable. " & vbNewLine & vbNewLine & "Visit our website to purchase a full software license key in order to continue using all features."
        trialReminder.Label3.Text = licDur
        trialReminder.Label1.Text = alTxt
    End Sub

    Friend Sub openWebPage()
        System.Diagnostics.Process.Start("http://www.classclock.example/index.php")
    End Sub

    Private Sub DragPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DragPanel.MouseDown
        'Allows user to click and drag the form from the top panel
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Mouse capture must be released before the message is passed on, or the panel keeps
            ' the mouse and the window does not move.
            DragPanel.Capture = False
            Dim msg As [Message] = [Message].Create(Me.Handle, 161, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        'Allows form resizing
        If m.Msg = WM_NCHITTEST Then
            Dim vPoint As New System.Drawing.Point(m.LParam.ToInt32)
            vPoint = Me.PointToClient(vPoint)
            ' Corners are tested before edges so they win within the 5-pixel border. The top edge
            ' alone falls through to the base handler and is not a resize area.
            If vPoint.X < 5 AndAlso vPoint.Y < 5 Then
                m.Result = New IntPtr(HTTOPLEFT)
            ElseIf vPoint.X > Me.Width - 5 AndAlso vPoint.Y < 5 Then
                m.Result = New IntPtr(HTTOPRIGHT)
            ElseIf vPoint.X < 5 AndAlso vPoint.Y > Me.Height - 5 Then
                m.Result = New IntPtr(16)
            ElseIf vPoint.X > Me.Width - 5 AndAlso vPoint.Y > Me.Height - 5 Then
                m.Result = New IntPtr(HTBOTTOMRIGHT)
            ElseIf vPoint.Y > Me.Height - 5 Then
                m.Result = New IntPtr(HTBOTTOM)
            ElseIf vPoint.X < 5 Then
                m.Result = New IntPtr(HTLEFT)
            ElseIf vPoint.X > Me.Width - 5 Then
                m.Result = New IntPtr(HTRIGHT)
            Else
                MyBase.WndProc(m)
            End If
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Private Function changeCol(ByRef origg As Bitmap, ByRef maskk As Bitmap, ByRef collImg As System.Drawing.Color)
        ' Work is done on copies, so the shared resource bitmaps stay unchanged between recolours.
        Dim outImage As Bitmap = New Bitmap(CType(origg, Image))
        Dim maskbm As Bitmap = New Bitmap(CType(maskk, Image))
        Dim rows, cols As Integer
        cols = outImage.Width
        rows = outImage.Height
        For r As Integer = 0 To rows - 1
            For c As Integer = 0 To cols - 1
                'Actual colour process from mask method
                If maskbm.GetPixel(c, r).B < 255 Then
                    'going for any non white pixels
                    Dim masterC As Color = outImage.GetPixel(c, r)
                    Dim r0, g0, b0 As Integer
                    ' Pixels are shifted by the target colour around a base level of 193: a source
                    ' 200 with target 100 gives 7 + 100 = 107. A source pixel of 193 takes exactly
                    ' the target colour. Each channel is clamped to 0-255, and alpha is lost
                    ' because FromArgb is given three values.
                    r0 = masterC.R - 193
                    g0 = masterC.G - 193
                    b0 = masterC.B - 193
                    Dim r2, g2, b2 As Integer
                    r2 = Math.Max(Math.Min(r0 + collImg.R, 255), 0)
                    g2 = Math.Max(Math.Min(g0 + collImg.G, 255), 0)
                    b2 = Math.Max(Math.Min(b0 + collImg.B, 255), 0)
                    outImage.SetPixel(c, r, Color.FromArgb(r2, g2, b2))
                End If
            Next
        Next
        Return outImage
    End Function

    Friend Sub form1Colour(ByVal coll As Color)
        ' GetPixel and SetPixel run per pixel on 20 images, hence the wait cursor.
        Cursor = Cursors.WaitCursor
        ' Both arrays must stay 20 long and index-aligned; colImg indices below depend on this
        ' order. Some images act as their own mask.
        Dim cImg1 As Bitmap() = New Bitmap() {My.Resources.mainback2, My.Resources.levelSlider, My.Resources.onOffSlider, My.Resources.OpClk, My.Resources.OpMic, My.Resources.OpSwa, My.Resources.UpOn, My.Resources.UpUp, My.Resources.StOn, My.Resources.StUp, My.Resources.WIStOn, My.Resources.DnOn, My.Resources.DnUp, My.Resources.ZeOn, My.Resources.ZeUp, My.Resources.tick, My.Resources.arrow4, My.Resources.MinimiseImage, My.Resources.CloseImage, My.Resources.MaxImage}
        Dim cImg2 As Bitmap() = New Bitmap() {My.Resources.mainMask, My.Resources.levelSlider, My.Resources.onOffSlider, My.Resources.OpClkMsk, My.Resources.OpMicMsk, My.Resources.OpSwaMsk, My.Resources.UpOnMsk, My.Resources.UpUpMsk, My.Resources.StOnMsk, My.Resources.StUpMsk, My.Resources.WIStOnMsk, My.Resources.DnOnMsk, My.Resources.DnUpMsk, My.Resources.ZeOnMsk, My.Resources.ZeUpMsk, My.Resources.tickMsk, My.Resources.arrow4, My.Resources.MinimiseImageMask, My.Resources.CloseImageMask, My.Resources.MaxImageMask}
        For com As Integer = 0 To 19
            colImg(com) = changeCol(cImg1(com), cImg2(com), coll)
        Next
        TableLayoutPanel2.BackgroundImage = colImg(0)
        TableLayoutPanel6.BackColor = coll
        Me.BackColor = coll
        MicKnob.BackgroundImage = colImg(1)
        VUKnob.BackgroundImage = colImg(2)
        addDisplay.BackgroundImage = colImg(16)
        CReset.BackgroundImage = colImg(14)
        minPanel.BackgroundImage = colImg(17)
        closePanel.BackgroundImage = colImg(18)
        maxPanel.BackgroundImage = colImg(19)
        Select Case sourceOpt
            Case 3
                Options.BackgroundImage = colImg(3)
            Case 2
                Options.BackgroundImage = colImg(5)
            Case 1
                Options.BackgroundImage = colImg(4)
        End Select
        Cup.BackgroundImage = colImg(7)
        Cstop.BackgroundImage = colImg(10)
        Cdown.BackgroundImage = colImg(12)
        VUSlider.BackColor = coll
        MicSlider.BackColor = Color.FromArgb(Math.Max(coll.R - 50, 0), Math.Max(coll.G - 50, 0), Math.Max(coll.B - 50, 0))
        Cursor = Cursors.Default

    End Sub

    Private Sub checkMixer()
        If My.Settings.selectedMixer = "" And WaveIn.DeviceCount = 0 Then
            MixError.ShowDialog() 'Work out how many capture devices available in computer
        ElseIf My.Settings.selectedMixer = "" And WaveIn.DeviceCount > 0 Then
            MixerSelect.Label2.Text = "Select which computer mixer you wish to use with a" & vbNewLine & "microphone for sound operated timing"
            MixerSelect.ShowDialog()
        Else
            'In case saved mixer no longer in computer, get list
            For i As Integer = 0 To WaveIn.DeviceCount - 1
                Dim capResult As WaveInCapabilities = WaveIn.GetCapabilities(i)
                If capResult.ProductName = My.Settings.selectedMixer Then
                    Return
                End If
            Next
            MixerSelect.Label2.Text = "The computer mixer you chose to use for sound operated timing" & vbNewLine & "is not available. Please ensure the microphone is plugged in," & vbNewLine & "or select another mixer"
            MixerSelect.ShowDialog()
        End If
    End Sub

    Private Sub MainMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MainMenu.Opening
        MainMenu.Items("Save_Session").Enabled = File.Exists(curFilePath)

        Dim drownDownItem As ToolStripMenuItem
        drownDownItem = OpenRecentToolStripMenuItem
        drownDownItem.DropDownItems.Clear()
        Dim i As Integer = 0
        ' Index advances only when the entry is kept, since RemoveAt shifts the later entries
        ' down.
        While i < My.Settings.recent.Count
            If Not System.IO.File.Exists(My.Settings.recent(i)) Then
                My.Settings.recent.RemoveAt(i)
            Else
                i = i + 1
            End If
        End While
        Dim str As String
        For Each str In My.Settings.recent
            ' Item text is the path; openRecent reads it back through sender.ToString.
            drownDownItem.DropDownItems.Add(str, Nothing, AddressOf Me.openRecent)
        Next
        ' The separator is re-added after Clear so that it sits below the recent entries.
        drownDownItem.DropDownItems.Add(ToolStripSeparator1)
        drownDownItem.DropDownItems.Add("Clear List", Nothing, AddressOf Me.clearRecent)
        drownDownItem = Nothing
    End Sub

    Private Sub checkRecent()
        Dim str As String
        For Each str In My.Settings.recent
            If str = curFilePath Then
                Return
            End If
        Next
        ' Oldest entry is at index 0. A list of 4 drops one before adding, so it stays at 4
        ' entries or fewer.
        If My.Settings.recent.Count > 3 Then
            My.Settings.recent.RemoveAt(0)
        End If
        My.Settings.recent.Add(curFilePath)
    End Sub

    Private Sub clearRecent()
        My.Settings.recent.Clear()
    End Sub

    Private Sub openRecent(ByVal sender As Object, ByVal e As System.EventArgs)
        If IO.File.Exists(sender.ToString) Then
            fileLoading(sender.ToString)
        Else
            alert("The Recent File has either been deleted or is not available.", "Open Recent File Error")
        End If
    End Sub

    Private Sub updateChanges()
        Dim minned As Boolean = False
        Dim maxxed As Byte = 0

        If Me.WindowState = FormWindowState.Minimized Then
            minned = True
        End If

        If notes.Created = True Then
            notesRTF = notes.RTB1.Rtf
            maxxed = notes.WindowState
        End If

        ' Fields are positional and space-separated, so free text is URL-encoded or Base64-encoded
        ' to keep spaces out. Reordering breaks every saved session.
        sData = MStotal.ToString & " " & remMic & " " & remVU & " " & sourceOpt & " " & My.Settings.sfxCymbal & " " & HttpUtility.UrlEncode(My.Settings.sfxPath) & " " & My.Settings.sfxVol & " " & remMeSize.Top & " " & remMeSize.Left & " " & remMeSize.Width & " " & remMeSize.Height & " " & extraX & " " & extraY & " " & extraW & " " & extraH & " " & notes.Created & " " & currentColour.R & " " & currentColour.G & " " & currentColour.B & " " & Convert.ToBase64String(Encoding.UTF8.GetBytes(notesRTF)) & " " & HttpUtility.UrlEncode(defName) & " " & CStr(minned) & " " & CStr(maxxed)
    End Sub

    Private Sub initWaveIn(Optional ByVal warn As Boolean = False)
        If isKeyOk Then
            If WaveIn.DeviceCount > 0 Then
                Try
                    Dim mixerInt As Integer = -1
                    For i As Integer = 0 To WaveIn.DeviceCount - 1
                        Dim capResult As WaveInCapabilities = WaveIn.GetCapabilities(i)
                        If capResult.ProductName = My.Settings.selectedMixer Then
                            mixerInt = i
                            Exit For
                        End If
                    Next

                    If mixerInt = -1 Then
                        ' The device is matched by product name. If no name matches, control jumps
                        ' to the alert below, so audRef is not created.
                        Throw New Exception("Selected Mixer Not Found")
                    End If

                    audRef = New WaveIn
                    audRef.DeviceNumber = mixerInt
                    AddHandler audRef.DataAvailable, AddressOf Me.waveObj_DataAvailable
                    audRef.BufferMillisconds = 100
                    ' 8 kHz, 16-bit mono with 100 ms buffers gives about 1600 bytes per
                    ' DataAvailable call.
                    audRef.WaveFormat = New WaveFormat(8000, 16, 1)
                    audRef.StartRecording()
                    isWaveIn = True
                    hideMixMess = False
                Catch
                    alert("An error has occured when initialising sound sampling." & vbNewLine & "Lesson Timer 3 will continue functioning without this feature." & vbNewLine & vbNewLine & "Alternatively,please ensure:" & vbNewLine & "You have selected a computer mixer which is present - right click > Other Options." & vbNewLine & "You have a microphone connected and it is selected in the mixer.", "Sound Monitoring Error")
                End Try
            Else
                If hideMixMess = False Then
                    Beep()
                    MixError.ShowDialog()
                End If
                showVU(0)
            End If
        Else
            ' Without a valid key, sound timing is switched off and the stop button is shown
            ' pressed.
            allButsUp()
            activeBut(2)
            Cstop.BackgroundImage = colImg(8)
            stopMic()
            If warn Then trialExpired.ShowDialog()
        End If
    End Sub

    Private Sub stopWaveIn()
        Try
            If WaveIn.DeviceCount > 0 Then
                audRef.StopRecording()
                audRef.Dispose()
            End If
            isWaveIn = False
        Catch

        End Try
    End Sub

    Private Sub waveObj_DataAvailable(ByVal sender As Object, ByVal e As NAudio.Wave.WaveInEventArgs)
        Dim maxValue As Integer = 0
        Dim value, absValue As Integer

        ' Samples are 16-bit little-endian, so the loop steps by 2 and stops two bytes short of
        ' the end to stay in range. A trailing odd byte is ignored.
        For index As Integer = 0 To e.BytesRecorded - 2 Step 2
            value = BitConverter.ToInt16(e.Buffer, index)
            ' value is an Integer, so -32768 becomes 32768 without overflow. The peak therefore
            ' ranges from 0 to 32768, which matches the 32768 in showVU.
            absValue = Math.Abs(value)
            maxValue = Math.Max(absValue, maxValue)
        Next
        showVU(maxValue)
    End Sub

    Private Sub manualCycle_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manualCycle.Tick
        showVU(0)
        isCount = True
        timer()
    End Sub

    Private Sub showVU(ByVal VU As Integer)
        ' Scaling values are only refreshed while the window is visible, so a minimised window
        ' keeps using the last real slider geometry.
        If Me.WindowState <> FormWindowState.Minimized Then
            remVUFact = VUfact
            remVUSliderHeight = VUSlider.Height
            remVUTrig = VUtrig
        End If

        VU = VU * Micvol
        ' Louder input gives a smaller Top and a taller bar. With remVUFact 0.005 and VU 12768,
        ' Top = 0.005 * 20000 = 100. The result is clamped to the slider height.
        VUblue.Top = Math.Min(Math.Max(remVUFact * (32768 - VU), 0), remVUSliderHeight)
        VUblue.Height = remVUSliderHeight - VUblue.Top

        ' The bar counts as loud when its top rises above the trigger line. With sourceOpt 1,
        ' timeStamp is reset only on a change between quiet and loud.
        If remVUTrig > VUblue.Top Then
            If sourceOpt = 1 And Not isCount Then
                timeStamp = DateAndTime.Now
            End If
            isCount = True
        Else
            If sourceOpt = 1 And isCount Then
                timeStamp = DateAndTime.Now
            End If

            isCount = False
        End If

        timer()
    End Sub

    Private Sub VUKnob_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VUKnob.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            VUoffset = VUKnob.PointToClient(Windows.Forms.Cursor.Position)
            VUdown = True
        End If
    End Sub

    Private Sub VUKnob_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VUKnob.MouseUp
        VUdown = False
    End Sub

    Private Sub VUKnob_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VUKnob.MouseMove
        If VUdown Then
            Dim knobAdd As Integer = TableLayoutPanel2.GetRowHeights(0) + TableLayoutPanel6.Height

            Dim tempVUPos As New Point
            tempVUPos = VUSlider.PointToClient(Windows.Forms.Cursor.Position)
            remVU = tempVUPos.Y
            Dim tempPos As Integer = tempVUPos.Y - VUoffset.Y + knobAdd
            ' The knob is held within the slider's span, offset by the header height knobAdd.
            VUKnob.Top = Math.Max(Math.Min(tempPos, (VUSlider.Height + knobAdd) - VUKnob.Height), knobAdd)
            ' VUtrig is kept in slider coordinates so showVU can compare it directly with
            ' VUblue.Top.
            VUtrig = tempVUPos.Y
            VUback()
        End If
    End Sub

    Private Sub VUback()
        'Updates the background of the VU slider to indicate the responsiveness
        Dim dra As New Bitmap(VUSlider.Width, VUSlider.Height)
        Dim Dr As Graphics = Graphics.FromImage(dra)
        Dim myCol As Brush = Brushes.Tomato
        Dim sliderLevel As Integer

        sliderLevel = VUtrig
        ' The filled area above the trigger line shows the levels that start counting.
        Dr.FillRectangle(myCol, 0, 0, dra.Width, sliderLevel)
        VUSlider.BackgroundImage = dra
    End Sub
End Class
