' Runs the main timer window. It can count time up or down, show the wall clock, or count only
' while microphone input from NAudio rises above a trigger the user sets, and it draws the result
' as six digit images. Capture buffers go through waveObj_DataAvailable to showVU, and in the
' other modes manualCycle ticks call showVU and timer instead. timer adds to or takes from the
' shared MStotal the time since timeStamp, which each mode or button change resets. The same code
' keeps the trial date stamps and key check, recolours the skin bitmaps from masks, places the
' slider knobs, and saves and loads sessions as one line of 23 space-separated fields.
Imports NAudio.Wave
Imports System.Security.Cryptography
Imports System.IO
Imports System.Web
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each stamp is written only once: the file only when it is absent, and the setting only while
    ''' it still holds "-2". Later calls therefore keep the first date. getDate reads the file first
    ''' and uses the setting only when the file is missing.
    ''' </summary>
    Private Sub dateStamp()
        'Sets creation date of settings as a date stamp. The hope is that this gets copied into user.config file early in the process of lifetime and copied into new files if file gets copied.
        Dim licFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"

        ' A failure writing the file is swallowed. The settings stamp below is still written and
        ' can serve getDate on its own.
        Try
            If Not File.Exists(licFilePath) Then
                Dim licFile As String = ""

                Dim randObj As New Random
                ' The loop makes 1001 passes. 996 of them add one random character with a code
                ' from 32 to 254, and the five date passes add 4, 2, 2, 2 and 2 characters. Before
                ' i = 600 there are 400 random + 4 year + 199 random = 603 characters, so the
                ' month starts at 603. The same count puts the day at 804, the hour at 905 and the
                ' minute at 956. getDate reads exactly these offsets, so changing any i value here
                ' means changing its Substring start there.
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
                        licFile = licFile & Chr(Convert.ToInt32(randObj.Next(32, 255)))
                    End If
                Next

                Dim sw As New StreamWriter(licFilePath)
                sw.Write(licFile)
                sw.Close()

                ' Hidden and System are separate bit flags, so adding them gives the same value as
                ' combining them with Or.
                File.SetAttributes(licFilePath, FileAttributes.Hidden + FileAttributes.System)
            End If
        Catch

        End Try

        ' The stamp is written as 12 digits, yyyyMMddHHmm, which getDate reads back by position.
        If My.Settings.audChk = "-2" Then
            'If already written in user.config, don't overwrite
            My.Settings.audChk = Now.ToString("yyyyMMddHHmm")
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Returns the trial days left, which is licDur minus the whole days since the first stamp. It
    ''' returns -1 when the stamp is older than licDur, lies in the future, or can't be read.
    ''' </summary>
    Private Function getDate() As Short
        Dim daysLeft As Integer = -1

        Dim licFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"

        ' When the file exists its stamp is used even if it can't be parsed; a failure then
        ' returns -1 without falling back to the setting.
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
                strMonth = content.Substring(603, 2)
                strDay = content.Substring(804, 2)
                strHour = content.Substring(905, 2)
                strMinute = content.Substring(956, 2)

                ' The DateTime constructor converts the substrings to Integer implicitly; a
                ' non-digit character throws and is caught, leaving -1.
                Dim strDateDiff As New DateTime(strYear, strMonth, strDay, strHour, strMinute, 0)

                ' With licDur = 30, a stamp 12.4 days old rounds to 12 and gives 18 days left. One
                ' 30.6 days old rounds to 31 and gives -1.
                dayDiff = Math.Round(Math.Round((DateAndTime.Now.Subtract(strDateDiff).TotalDays)))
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

                ' audChk holds yyyyMMddHHmm as dateStamp writes it. The unset value "-2" is too
                ' short, so Substring throws and -1 is returned.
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

    ''' <summary>
    ''' Recomputes the key expected for orgName and compares it with keyNum.
    ''' </summary>
    Friend Function CheckKey() As Boolean
        Dim isValid As Boolean = False

        ' Only a 20-character key with a non-empty orgName is checked; anything else returns
        ' False.
        If My.Settings.keyNum.Length = 20 And My.Settings.orgName <> "" Then
            'basic validation
            Dim randoNum As String = My.Settings.keyNum.Substring(3, 1) & My.Settings.keyNum.Substring(13, 1)
            Dim i As Integer
            Dim numBytes As Integer
            Dim binToHex As Integer
            Dim bytePreSalt As Byte() = System.Text.Encoding.ASCII.GetBytes("x7^hjLP9%57d" & randoNum)
            Dim strHex As String = ""

            Try
                ' PBKDF2 uses orgName as the password; the same orgName with the same two key
                ' characters always derives the same 10 bytes.
                Dim pbkdf2 As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(My.Settings.orgName, bytePreSalt)
                Dim salt As Byte() = pbkdf2.GetBytes(10) 'Output 10 bytes

                'Read bytes and feed into High-Low char array, then append to output string
                For i = 0 To salt.GetUpperBound(0)
                    ' Each byte becomes two lowercase hex characters, high nibble first, so 10
                    ' bytes give 20 characters. For example, 167 gives high 10 and low 7, which is
                    ' "a7".
                    numBytes = salt(i) And 15
                    binToHex = (salt(i) And 240) >> 4

                    strHex = strHex & String.Format("{0:x}", binToHex) 'convert to hex but output as string (so we can swap chars)
                    strHex = strHex & String.Format("{0:x}", numBytes)
                Next

                'Insert random digits to produce key
                Dim outPutKey As String = strHex
                ' Hex characters 3 and 4 are dropped and the two key characters are placed at
                ' positions 3 and 13. That makes 3 + 1 + 9 + 1 + 6 = 20 characters, so the
                ' characters are put back exactly where they were taken from.
                outPutKey = strHex.Substring(0, 3) & randoNum.Substring(0, 1) & strHex.Substring(5, 9) & randoNum.Substring(1, 1) & strHex.Substring(14, 6)

                ' The comparison is exact and case-sensitive, so a key typed with uppercase hex
                ' letters doesn't match.
                If outPutKey = My.Settings.keyNum Then
                    isValid = True
                End If
            Catch

            End Try
        End If

        Return isValid
    End Function

    ''' <summary>
    ''' Runs once, since the timer is stopped first. The mixer check comes before changeMode(1), so
    ''' its dialogs have run before initWaveIn looks up selectedMixer. A command-line session loads
    ''' after that, so its mode and layout replace the defaults.
    ''' </summary>
    Private Sub splashTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles splashTimer.Tick
        splashTimer.Stop()
        Splash.Dispose()
        Me.Opacity = 1
        Me.WindowState = FormWindowState.Normal
        TopMost = My.Settings.keepOnTop
        ' The timer starts in Sound Activated mode, then opens the .lt3 given on the command line.
        checkMixer()
        changeMode(1)
        If CLpath <> "" Then
            fileLoading(CLpath)
        End If
        ' The trial reminder waits until the EULA has been accepted; until then the EULA panel is
        ' shown instead.
        If Not My.Settings.eulaOK Then
            eulaCheck.Visible = True
        Else
            If alTxt <> "" Then
                showReminder()
            End If
        End If
    End Sub

    ''' <summary>
    ''' With closeAll True the whole form is disposed; with False it goes on to the reminder, as the
    ''' splash tick does.
    ''' </summary>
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

    ''' <summary>
    ''' Fills the reminder panel from licDur and alTxt each time it is shown.
    ''' </summary>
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
            ' Capture is released first so the panel doesn't keep the mouse. The press is then
            ' handed to the default window procedure with HTCAPTION as the hit area, so the
            ' borderless form moves as if its title bar were dragged.
            DragPanel.Capture = False
            Dim msg As [Message] = [Message].Create(Me.Handle, 161, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        'Allows form resizing
        If m.Msg = WM_NCHITTEST Then
            ' LParam holds screen coordinates, X in the low 16 bits and Y in the high 16 bits.
            ' They are turned into client coordinates before the 5-pixel margins are tested.
            Dim vPoint As New System.Drawing.Point(m.LParam.ToInt32)
            vPoint = Me.PointToClient(vPoint)
            ' Corners are tested before edges, so a point within 5 pixels of both a side and the
            ' bottom resizes diagonally. The top edge away from the corners, and the inner area,
            ' go to the base handler.
            If vPoint.X < 5 AndAlso vPoint.Y < 5 Then
                m.Result = New IntPtr(HTTOPLEFT)
            ElseIf vPoint.X > Me.Width - 5 AndAlso vPoint.Y < 5 Then
                m.Result = New IntPtr(HTTOPRIGHT)
            ElseIf vPoint.X < 5 AndAlso vPoint.Y > Me.Height - 5 Then
                m.Result = New IntPtr(HTBOTTOMLEFT)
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

    ''' <summary>
    ''' Returns a recoloured copy of original; the caller owns it, and the mask copy is disposed
    ''' here. Pixels whose mask pixel has blue at 255 are copied unchanged.
    ''' </summary>
    Private Function changeCol(ByRef original As Bitmap, ByRef mask As Bitmap, ByRef colour As System.Drawing.Color)
        Dim outImage As Bitmap = New Bitmap(original)
        Dim maskbm As Bitmap = New Bitmap(mask)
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
                    ' Each channel loses 193 and gains the target colour, clamped to 0 to 255. A
                    ' pixel (200, 180, 193) with colour (50, 100, 150) becomes (57, 87, 150).
                    r0 = masterC.R - 193
                    g0 = masterC.G - 193
                    b0 = masterC.B - 193
                    Dim r2, g2, b2 As Integer
                    r2 = Math.Max(Math.Min(r0 + colour.R, 255), 0)
                    g2 = Math.Max(Math.Min(g0 + colour.G, 255), 0)
                    b2 = Math.Max(Math.Min(b0 + colour.B, 255), 0)
                    ' Color.FromArgb(r, g, b) makes the pixel opaque, so the source alpha isn't
                    ' kept.
                    outImage.SetPixel(c, r, Color.FromArgb(r2, g2, b2))
                End If
            Next
        Next
        maskbm.Dispose()
        Return outImage
    End Function

    Friend Sub form1Colour(ByVal colour As Color)
        Cursor = Cursors.WaitCursor
        ' The two arrays pair by index: cImg1(n) is recoloured through cImg2(n) into colImg(n).
        ' Indexes 1, 2 and 16 use the same image as their own mask. The rest of the file uses 3 to
        ' 5 as mode faces, 6 to 14 as button faces and 17 to 19 as window panels.
        Dim cImg1 As Bitmap() = New Bitmap() {My.Resources.mainback2, My.Resources.levelSlider, My.Resources.onOffSlider, My.Resources.OpClk, My.Resources.OpMic, My.Resources.OpSwa, My.Resources.UpOn, My.Resources.UpUp, My.Resources.StOn, My.Resources.StUp, My.Resources.WIStOn, My.Resources.DnOn, My.Resources.DnUp, My.Resources.ZeOn, My.Resources.ZeUp, My.Resources.tick, My.Resources.arrow4, My.Resources.MinimiseImage, My.Resources.CloseImage, My.Resources.MaxImage}
        Dim cImg2 As Bitmap() = New Bitmap() {My.Resources.mainMask, My.Resources.levelSlider, My.Resources.onOffSlider, My.Resources.OpClkMsk, My.Resources.OpMicMsk, My.Resources.OpSwaMsk, My.Resources.UpOnMsk, My.Resources.UpUpMsk, My.Resources.StOnMsk, My.Resources.StUpMsk, My.Resources.WIStOnMsk, My.Resources.DnOnMsk, My.Resources.DnUpMsk, My.Resources.ZeOnMsk, My.Resources.ZeUpMsk, My.Resources.tickMsk, My.Resources.arrow4, My.Resources.MinimiseImageMask, My.Resources.CloseImageMask, My.Resources.MaxImageMask}
        ' The bound 19 must match the 20 entries in both arrays.
        For com As Integer = 0 To 19
            ' The previous recolour is released here; every control showing it is given the
            ' new one below before the form paints again.
            If Not colImg(com) Is Nothing Then colImg(com).Dispose()
            colImg(com) = changeCol(cImg1(com), cImg2(com), colour)
            ' The resource bitmaps only feed changeCol, which copies them into new bitmaps, so
            ' they are disposed straight after.
            cImg1(com).Dispose()
            cImg2(com).Dispose()
        Next
        TableLayoutPanel2.BackgroundImage = colImg(0)
        TableLayoutPanel6.BackColor = colour
        Me.BackColor = colour
        MicKnob.BackgroundImage = colImg(1)
        VUKnob.BackgroundImage = colImg(2)
        addDisplay.BackgroundImage = colImg(16)
        CReset.BackgroundImage = colImg(14)
        minPanel.BackgroundImage = colImg(17)
        closePanel.BackgroundImage = colImg(18)
        maxPanel.BackgroundImage = colImg(19)
        ' The same mode-to-face mapping as changeMode applies: mode 1 takes index 4, mode 2 takes
        ' 5 and mode 3 takes 3.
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
        VUSlider.BackColor = colour
        ' The microphone slider is 50 darker per channel, floored at 0, so colour (30, 120, 200)
        ' gives (0, 70, 150).
        MicSlider.BackColor = Color.FromArgb(Math.Max(colour.R - 50, 0), Math.Max(colour.G - 50, 0), Math.Max(colour.B - 50, 0))
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Handles three cases. With no mixer saved and no capture device, the error dialog shows. With
    ''' no mixer saved but devices present, the user is asked to pick one. A saved mixer is looked
    ''' for by product name, and only if it is absent does the select dialog explain that.
    ''' </summary>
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
        ' The menu is rebuilt on every opening, and Save is enabled only when curFilePath is an
        ' existing file.
        MainMenu.Items("Save_Session").Enabled = File.Exists(curFilePath)

        OpenRecentToolStripMenuItem.DropDownItems.Clear()
        Dim i As Integer = 0
        ' Entries whose files are gone are removed from the setting itself. i advances only when
        ' nothing is removed, since RemoveAt shifts the next entry into index i.
        While i < My.Settings.recent.Count
            If Not System.IO.File.Exists(My.Settings.recent(i)) Then
                My.Settings.recent.RemoveAt(i)
            Else
                i = i + 1
            End If
        End While
        Dim str As String
        For Each str In My.Settings.recent
            ' The item text is the path, which openRecent reads back through sender.ToString.
            OpenRecentToolStripMenuItem.DropDownItems.Add(str, Nothing, AddressOf Me.openRecent)
        Next
        ' Clear removed the separator too, so it is added back after the entries.
        OpenRecentToolStripMenuItem.DropDownItems.Add(ToolStripSeparator1)
        OpenRecentToolStripMenuItem.DropDownItems.Add("Clear List", Nothing, AddressOf Me.clearRecent)
    End Sub

    ''' <summary>
    ''' Adds curFilePath unless it is already listed.
    ''' </summary>
    Private Sub checkRecent()
        Dim str As String
        For Each str In My.Settings.recent
            If str = curFilePath Then
                Return
            End If
        Next
        ' With four or more entries, the oldest at index 0 is dropped first, so [a, b, c, d] plus
        ' e gives [b, c, d, e].
        If My.Settings.recent.Count > 3 Then
            My.Settings.recent.RemoveAt(0)
        End If
        My.Settings.recent.Add(curFilePath)
    End Sub

    Private Sub clearRecent()
        My.Settings.recent.Clear()
    End Sub

    ''' <summary>
    ''' sender is the menu item, and its ToString is its text, the stored path. The file is checked
    ''' again because it may be removed between opening the menu and clicking.
    ''' </summary>
    Private Sub openRecent(ByVal sender As Object, ByVal e As System.EventArgs)
        If IO.File.Exists(sender.ToString) Then
            fileLoading(sender.ToString)
        Else
            alert("The Recent File has either been deleted or is not available.", "Open Recent File Error")
        End If
    End Sub

    ''' <summary>
    ''' Builds sData, the line fileLoading reads back: 23 fields joined by single spaces, so no
    ''' field may hold a space. sfxPath and defName are URL-encoded and the notes RTF is Base64 of
    ''' its UTF-8 bytes, which keeps spaces out.
    ''' </summary>
    Private Sub updateChanges()
        Dim minned As Boolean = False
        Dim notesState As Byte = 0

        If Me.WindowState = FormWindowState.Minimized Then
            minned = True
        End If

        ' Without a created notes form, the notesRTF already held, for example from a loaded file,
        ' is written with state 0.
        If notes.Created = True Then
            notesRTF = notes.RTB1.Rtf
            notesState = notes.WindowState
        End If

        ' Top is written before Left and booleans as True or False. fileLoading depends on this
        ' order, so any change to it must be made there as well.
        sData = MStotal.ToString & " " & remMic & " " & remVU & " " & sourceOpt & " " & My.Settings.sfxCymbal & " " & HttpUtility.UrlEncode(My.Settings.sfxPath) & " " & My.Settings.sfxVol & " " & remMeSize.Top & " " & remMeSize.Left & " " & remMeSize.Width & " " & remMeSize.Height & " " & extraX & " " & extraY & " " & extraW & " " & extraH & " " & notes.Created & " " & currentColour.R & " " & currentColour.G & " " & currentColour.B & " " & Convert.ToBase64String(Encoding.UTF8.GetBytes(notesRTF)) & " " & HttpUtility.UrlEncode(defName) & " " & CStr(minned) & " " & CStr(notesState)
    End Sub

    ''' <summary>
    ''' Starts capture only when isKeyOk. The device is the one whose product name matches
    ''' selectedMixer; with no match the Throw lands in the Catch, which alerts and leaves capture
    ''' off.
    ''' </summary>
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
                        Throw New Exception("Selected Mixer Not Found")
                    End If

                    audRef = New WaveIn
                    audRef.DeviceNumber = mixerInt
                    AddHandler audRef.DataAvailable, AddressOf Me.waveObj_DataAvailable
                    ' Capture runs at 8000 Hz, 16-bit mono, in 100 ms buffers, so each
                    ' DataAvailable carries about 800 samples, or 1600 bytes.
                    audRef.BufferMilliseconds = 100
                    audRef.WaveFormat = New WaveFormat(8000, 16, 1)
                    audRef.StartRecording()
                    isWaveIn = True
                    ' hideMixMess is cleared after a good start, so the no-device dialog can show
                    ' again.
                    hideMixMess = False
                Catch
                    alert("An error has occured when initialising sound sampling." & vbNewLine & "Lesson Timer 3 will continue functioning without this feature." & vbNewLine & vbNewLine & "Alternatively,please ensure:" & vbNewLine & "You have selected a computer mixer which is present - right click > Other Options." & vbNewLine & "You have a microphone connected and it is selected in the mixer.", "Sound Monitoring Error")
                End Try
            Else
                ' With no capture device at all, the dialog is skipped while hideMixMess is set,
                ' and the VU bar is drawn empty once.
                If hideMixMess = False Then
                    Beep()
                    MixError.ShowDialog()
                End If
                showVU(0)
            End If
        Else
            ' Without a valid key, mic mode is refused: the count stops and stopMic switches to
            ' Stopwatch. The Stop face is then set to 8 by hand, because activeBut chose 10 while
            ' sourceOpt was still 1.
            allButsUp()
            activeBut(2)
            Cstop.BackgroundImage = colImg(8)
            stopMic()
            ' warn is True from the mode button and the mixer menu; startup and session loading
            ' pass False and show no dialog.
            If warn Then trialExpired.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Errors are swallowed, for example when audRef was never created; isWaveIn is cleared only
    ''' when stopping got that far.
    ''' </summary>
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

    ''' <summary>
    ''' Passes showVU the peak absolute value of the 16-bit little-endian samples, from 0 to 32768.
    ''' Samples 1200, -3000 and 500 give 3000.
    ''' </summary>
    Private Sub waveObj_DataAvailable(ByVal sender As Object, ByVal e As NAudio.Wave.WaveInEventArgs)
        Dim maxValue As Integer = 0
        Dim value As Integer

        ' The bound BytesRecorded - 2 reads only whole samples, and an empty buffer passes 0.
        For index As Integer = 0 To e.BytesRecorded - 2 Step 2
            value = BitConverter.ToInt16(e.Buffer, index)
            maxValue = Math.Max(Math.Abs(value), maxValue)
        Next
        showVU(maxValue)
    End Sub

    ''' <summary>
    ''' Runs only in Stopwatch and Clock modes. showVU(0) puts the bar top at the slider's bottom,
    ''' so isCount goes False when the trigger lies within the slider, and its timer call advances
    ''' Count Down. isCount is then forced True and timer runs again for Count Up. Only the active
    ''' direction moves, because timer resets timeStamp only for the one that counts.
    ''' </summary>
    Private Sub manualCycle_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manualCycle.Tick
        showVU(0)
        isCount = True
        timer()
    End Sub

    ''' <summary>
    ''' While minimised, the scale, height and trigger come from the last visible layout, so sound
    ''' mode keeps counting the same way.
    ''' </summary>
    Private Sub showVU(ByVal VU As Integer)
        If Me.WindowState <> FormWindowState.Minimized Then
            remVUFact = VUfact
            remVUSliderHeight = VUSlider.Height
            remVUTrig = VUtrig
        End If

        ' Micvol, from 0 to 2, scales the peak before drawing.
        VU = VU * Micvol
        ' The bar top is VUfact × (32768 − VU), clamped to the slider. With a 200-pixel slider, a
        ' peak of 16384 puts the top at 100 and the bar is 100 high. A peak above 32768 after gain
        ' clamps to 0, a full bar.
        VUblue.Top = Math.Min(Math.Max(remVUFact * (32768 - VU), 0), remVUSliderHeight)
        VUblue.Height = remVUSliderHeight - VUblue.Top

        ' Sound is on while the bar top is above the trigger line, at a smaller Y; trigger 120
        ' with top 100 is on. In mode 1, timeStamp resets at each on/off change, so Count Up
        ' measures only loud spans and Count Down only quiet ones.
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

    ''' <summary>
    ''' VUoffset is where the knob was grabbed, so dragging keeps that point under the cursor
    ''' instead of jumping the knob's top to it.
    ''' </summary>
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
            ' knobAdd turns a Y in slider coordinates into form coordinates, since the knobs
            ' belong to the form.
            Dim knobAdd As Integer = TableLayoutPanel2.GetRowHeights(0) + TableLayoutPanel6.Height

            Dim tempVUPos As Point = VUSlider.PointToClient(Windows.Forms.Cursor.Position)
            ' remVU and VUtrig take the raw cursor Y, unclamped, while the knob itself is held
            ' within the slider.
            remVU = tempVUPos.Y
            Dim tempPos As Integer = tempVUPos.Y - VUoffset.Y + knobAdd
            VUKnob.Top = Math.Max(Math.Min(tempPos, (VUSlider.Height + knobAdd) - VUKnob.Height), knobAdd)
            VUtrig = tempVUPos.Y
            VUback()
        End If
    End Sub

    Private Sub VUback()
        'Updates the background of the VU slider to indicate the responsiveness
        Dim sliderBack As New Bitmap(VUSlider.Width, VUSlider.Height)
        Dim g As Graphics = Graphics.FromImage(sliderBack)

        ' The region from the top down to VUtrig is painted, marking the levels that count as
        ' sound.
        g.FillRectangle(Brushes.Tomato, 0, 0, sliderBack.Width, VUtrig)
        g.Dispose()
        Dim oldBack As Image = VUSlider.BackgroundImage
        ' The new image is set before the old one is disposed, so the slider never holds a
        ' disposed bitmap.
        VUSlider.BackgroundImage = sliderBack
        If Not oldBack Is Nothing Then oldBack.Dispose()
    End Sub

    Friend Sub alert(ByVal text As String, ByVal title As String)
        MessageBox.Show(text, title)
    End Sub

    Private Sub timer()
        If sourceOpt = 3 Then
            showDigits(Now.Hour, Now.Minute, Now.Second)
            Return
        End If

        ' Up counts while isCount, Down while not. A button that is not counting leaves timeStamp, so
        ' the next count starts from the last one.
        If (activeButId = 1 And isCount) Or (activeButId = 3 And Not isCount) Then
            ' gone is the time since the last update. timeStamp moves to now, so the next call
            ' adds only the new interval.
            Dim gone As Double = DateAndTime.Now.Subtract(timeStamp).TotalMilliseconds
            timeStamp = DateAndTime.Now
            If activeButId = 1 Then
                MStotal += gone
            ElseIf MStotal - gone > 0 Then
                MStotal -= gone
            Else
                MStotal = 0
                allButsUp()
                activeBut(2)
                playSfx()
            End If
        End If
        showCount()
    End Sub

    Private Sub showCount()
        ' 754321 ms is 75432 hundredths, giving minutes 75432 \ 6000 = 12, seconds 754 Mod 60 = 34
        ' and hundredths 32, so 12:34.32 shows. Milliseconds below a hundredth are dropped from
        ' the display only.
        Dim hundredths As Long = Int(MStotal / 10)
        showDigits(hundredths \ 6000, hundredths \ 100 Mod 60, hundredths Mod 100)
    End Sub

    ' Minutes or hours on the big digits 1-2, seconds or minutes on 3-4, hundredths or seconds on 5-6.
    Private Sub showDigits(ByVal big As Long, ByVal middle As Long, ByVal small As Long)
        ' Only the last two digits of big show, so 125 minutes shows as 25.
        digit1.Image = digs(big \ 10 Mod 10)
        digit2.Image = digs(big Mod 10)
        digit3.Image = digs(middle \ 10)
        digit4.Image = digs(middle Mod 10)
        digit5.Image = digs(small \ 10)
        digit6.Image = digs(small Mod 10)
    End Sub

    ''' <summary>
    ''' The cymbal file is looked for next to the executable; otherwise the user's sfxPath is
    ''' loaded.
    ''' </summary>
    Private Sub playSfx()
        AxWindowsMediaPlayer1.settings.volume = My.Settings.sfxVol
        If My.Settings.sfxCymbal Then
            AxWindowsMediaPlayer1.URL = Path.Combine(Application.StartupPath, "cymbal.wav")
        Else
            AxWindowsMediaPlayer1.URL = My.Settings.sfxPath
        End If
    End Sub

    ''' <summary>
    ''' timeStamp is reset so the newly active button counts from now, not from the last update.
    ''' </summary>
    Private Sub activeBut(ByVal id As Byte)
        activeButId = id
        timeStamp = DateAndTime.Now
        Select Case id
            Case 1
                Cup.BackgroundImage = colImg(6)
            Case 2
                ' Stop's pressed face is 10 in Sound Activated mode and 8 otherwise.
                Cstop.BackgroundImage = colImg(If(sourceOpt = 1, 10, 8))
            Case 3
                Cdown.BackgroundImage = colImg(11)
        End Select
    End Sub

    ''' <summary>
    ''' Puts all four buttons back to their released faces; callers then press one with activeBut.
    ''' </summary>
    Private Sub allButsUp()
        Cup.BackgroundImage = colImg(7)
        Cstop.BackgroundImage = colImg(9)
        Cdown.BackgroundImage = colImg(12)
        CReset.BackgroundImage = colImg(14)
    End Sub

    ''' <summary>
    ''' Also handles the menu item, so the menu and the face button act the same.
    ''' </summary>
    Private Sub Cup_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cup.MouseDown, Count_Up.Click
        allButsUp()
        activeBut(1)
    End Sub

    Private Sub Cstop_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cstop.MouseDown, Stop_Count.Click
        allButsUp()
        activeBut(2)
    End Sub

    Private Sub Cdown_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cdown.MouseDown, Count_Down.Click
        allButsUp()
        activeBut(3)
    End Sub

    ''' <summary>
    ''' Zeroes the count and restarts timeStamp, so time before the reset isn't counted; the active
    ''' button keeps running from zero.
    ''' </summary>
    Private Sub CReset_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CReset.MouseDown, Reset_Count.Click
        CReset.BackgroundImage = colImg(13)
        MStotal = 0
        timeStamp = DateAndTime.Now
        showCount()
    End Sub

    ''' <summary>
    ''' The menu click runs both this and the MouseDown handler, so the pressed face shows until
    ''' ClearWaitTimer's next tick restores it.
    ''' </summary>
    Private Sub CReset_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CReset.MouseUp, Reset_Count.Click
        ClearWaitTimer.Start()
    End Sub

    Private Sub ClearWaitTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearWaitTimer.Tick
        ClearWaitTimer.Stop()
        CReset.BackgroundImage = colImg(14)
    End Sub

    ''' <summary>
    ''' Cycles 1 → 2 → 3 → 1, with Mod 3 turning 3 into 0 before 1 is added.
    ''' </summary>
    Private Sub Options_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseDown, Toggle_Mode.Click
        changeMode(sourceOpt Mod 3 + 1, True)
    End Sub

    ' 1 = Sound Activated (microphone), 2 = Stopwatch, 3 = Clock.
    Private Sub changeMode(ByVal opt As Short, Optional ByVal warn As Boolean = False)
        ' A call for the current mode does nothing. Capture stops before sourceOpt changes, and
        ' timeStamp resets so time from the old mode isn't carried over. manualCycle drives modes
        ' 2 and 3, and capture buffers drive mode 1.
        If opt = sourceOpt Then Return
        If sourceOpt = 1 Then stopWaveIn()
        sourceOpt = opt
        timeStamp = DateAndTime.Now
        ' Choose is 1-based: opt 1 gives 4, opt 2 gives 5 and opt 3 gives 3.
        Options.BackgroundImage = colImg(Choose(opt, 4, 5, 3))
        manualCycle.Enabled = opt <> 1
        If opt = 1 Then initWaveIn(warn)
    End Sub

    Private Sub stopMic()
        changeMode(2)
    End Sub

    Private Sub MicKnob_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MicKnob.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Micoffset = MicKnob.PointToClient(Windows.Forms.Cursor.Position)
            Micdown = True
        End If
    End Sub

    Private Sub MicKnob_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MicKnob.MouseUp
        Micdown = False
    End Sub

    Private Sub MicKnob_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MicKnob.MouseMove
        If Micdown Then
            Dim knobAdd As Integer = TableLayoutPanel2.GetRowHeights(0) + TableLayoutPanel6.Height
            Dim tempMicPos As Point = MicSlider.PointToClient(Windows.Forms.Cursor.Position)
            MicKnob.Top = Math.Max(Math.Min(tempMicPos.Y - Micoffset.Y + knobAdd, (MicSlider.Height + knobAdd) - MicKnob.Height), knobAdd)
            ' Top of the slider doubles the level, the middle keeps it, the bottom silences it.
            remMic = Math.Max(Math.Min(tempMicPos.Y, MicSlider.Height), 0)
            Micvol = 2 - remMic * Micfact
        End If
    End Sub

    ''' <summary>
    ''' Also handles Move. remMeSize keeps the last normal bounds for updateChanges to save, but not
    ''' while maxPanel's fill is on.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        If Me.WindowState = FormWindowState.Normal And Not isResize Then
            remMeSize = Me.Bounds
        End If
        If Me.WindowState <> FormWindowState.Minimized Then
            placeKnobs()
        End If
    End Sub

    ' The knobs are children of the form: keep them over their sliders, and their places and the
    ' slider scales in step with the slider height. remHeight is the height remVU and remMic were
    ' taken at; the first layout takes the designer's knob places.
    Private Sub placeKnobs()
        ' Skipped before the form exists or while the slider has no height, so the divisions by
        ' slider height never see 0.
        If VUSlider.Height = 0 Or Not Me.Created Then Return
        Dim knobAdd As Integer = TableLayoutPanel2.GetRowHeights(0) + TableLayoutPanel6.Height
        If remHeight = 0 Then
            remHeight = VUSlider.Height
            remVU = VUKnob.Top + VUKnob.Height \ 2 - knobAdd
            remMic = MicKnob.Top + MicKnob.Height \ 2 - knobAdd
        End If
        ' Stored positions scale with the slider, so remVU 60 taken at height 200 becomes 90 at
        ' height 300.
        remVU = remVU * VUSlider.Height / remHeight
        remMic = remMic * MicSlider.Height / remHeight
        remHeight = VUSlider.Height
        ' VUfact maps a full-scale peak of 32768 to the full slider height. Micfact maps the
        ' slider height to a gain of 2.
        VUfact = VUSlider.Height / 32768
        Micfact = 2 / MicSlider.Height
        Micvol = 2 - remMic * Micfact
        VUtrig = remVU
        ' Each knob is held within its slider's span, as when it is dragged.
        VUKnob.Location = New Point(PointToClient(VUSlider.PointToScreen(Point.Empty)).X + (VUSlider.ClientSize.Width - VUKnob.Width) \ 2, Math.Max(Math.Min(remVU - VUKnob.Height \ 2, VUSlider.Height - VUKnob.Height), 0) + knobAdd)
        MicKnob.Location = New Point(PointToClient(MicSlider.PointToScreen(Point.Empty)).X + (MicSlider.ClientSize.Width - MicKnob.Width) \ 2, Math.Max(Math.Min(remMic - MicKnob.Height \ 2, MicSlider.Height - MicKnob.Height), 0) + knobAdd)
        VUback()
    End Sub

    Private Sub fileLoading(ByVal path As String)
        Dim f As String() = {}
        Try
            f = File.ReadAllText(path).Split(" "c)
        Catch
        End Try
        ' A failed read leaves f empty. Any file with fewer than 23 fields is rejected before
        ' anything changes.
        If f.Length < 23 Then
            alert("This file could not be opened as a Lesson Timer 3 session:" & vbNewLine & path, "Open Session Error")
            Return
        End If

        ' Fields in the order updateChanges writes them.
        If notes.Created Then notes.Close()
        MStotal = f(0)
        ' changeMode runs early, so capture stops or starts for the loaded mode before the layout
        ' is set. Any open notes form was closed above and is shown again only if f(15) says it
        ' was open.
        changeMode(f(3))
        My.Settings.sfxCymbal = f(4)
        My.Settings.sfxPath = HttpUtility.UrlDecode(f(5))
        My.Settings.sfxVol = f(6)
        ' Normal state and isResize False come before Bounds, so the Resize handler records the
        ' loaded bounds in remMeSize. Rectangle takes X first, so Left, f(8), goes before Top,
        ' f(7).
        Me.WindowState = FormWindowState.Normal
        isResize = False
        Me.Bounds = New Rectangle(f(8), f(7), f(9), f(10))
        remMic = f(1)
        remVU = f(2)
        ' Setting remHeight to the current height makes placeKnobs use the loaded positions as
        ' they are, without rescaling and without taking the designer places.
        remHeight = VUSlider.Height
        placeKnobs()
        extraX = f(11)
        extraY = f(12)
        extraW = f(13)
        extraH = f(14)
        currentColour = Color.FromArgb(f(16), f(17), f(18))
        form1Colour(currentColour)
        notesRTF = Encoding.UTF8.GetString(Convert.FromBase64String(f(19)))
        defName = HttpUtility.UrlDecode(f(20))
        TitleLabel.Text = defName
        ' Minimising comes after layout and colouring, so those are done on a normal window.
        If CBool(f(21)) Then Me.WindowState = FormWindowState.Minimized
        If CBool(f(15)) Then
            notes.Show()
            notes.WindowState = CInt(f(22))
        End If
        showCount()
        ' curFilePath and the recent list change only after a load that got this far.
        curFilePath = path
        checkRecent()
    End Sub

    ''' <summary>
    ''' Serialises the current state through updateChanges and overwrites path with sData.
    ''' </summary>
    Friend Sub saveForPPObject(ByVal path As String)
        updateChanges()
        File.WriteAllText(path, sData)
    End Sub

    ''' <summary>
    ''' Also makes path the current session, adds it to the recent list and saves the settings,
    ''' which hold the sound choices and the list.
    ''' </summary>
    Private Sub saveSession(ByVal path As String)
        saveForPPObject(path)
        curFilePath = path
        checkRecent()
        My.Settings.Save()
    End Sub

    Private Sub Save_As_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_As.Click
        SaveFileDialog1.Filter = "Lesson Timer 3 files (*.lt3)|*.lt3"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            saveSession(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub Save_Session_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Session.Click
        ' The menu enables Save only when curFilePath exists, so this overwrites that file.
        saveSession(curFilePath)
    End Sub

    Private Sub Open_Session_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Open_Session.Click
        OpenFileDialog1.Filter = "Lesson Timer 3 files (*.lt3)|*.lt3"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            fileLoading(OpenFileDialog1.FileName)
            ' Saved because loading changed the sound settings and the recent list.
            My.Settings.Save()
        End If
    End Sub

    Private Sub Edit_Time_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit_Time.Click
        startEdit(1)
    End Sub

    ' A right click is left to the menu.
    Private Sub digit_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles digit1.MouseClick, digit2.MouseClick, digit3.MouseClick, digit4.MouseClick, digit5.MouseClick, digit6.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' sender's Name is digit1 to digit6, and the text after its fifth character is the
            ' place, so digit4 gives 4.
            startEdit(CInt(sender.Name.Substring(5)))
        End If
    End Sub

    ' isEditing is the digit (1-6) the caret stands over, 0 when not editing. Editing stops the count.
    Private Sub startEdit(ByVal place As Integer)
        ' Clock mode has no count to edit.
        If sourceOpt = 3 Then Return
        allButsUp()
        activeBut(2)
        isEditing = place
        showCaret()
    End Sub

    Private Sub showCaret()
        Dim carets As PictureBox() = {caret1, caret2, caret3, caret4, caret5, caret6}
        For i As Integer = 0 To 5
            carets(i).Image = If(i + 1 = isEditing, My.Resources.caret, My.Resources.nocaret)
        Next
    End Sub

    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If isEditing > 0 And Char.IsDigit(e.KeyChar) Then
            ' The typed digit replaces the one under the caret in mmsshh, and the caret moves on.
            Dim hundredths As Long = Int(MStotal / 10)
            ' shown is mmsshh, with minutes kept to two digits. 754321 ms gives 123432, and typing
            ' 5 at place 3 gives 125432, so MStotal becomes 12 × 60000 + 54 × 1000 + 32 × 10 =
            ' 774320.
            Dim shown As String = (hundredths \ 6000 Mod 100).ToString("00") & (hundredths \ 100 Mod 60).ToString("00") & (hundredths Mod 100).ToString("00")
            shown = shown.Remove(isEditing - 1, 1).Insert(isEditing - 1, e.KeyChar)
            ' Seconds typed above 59 stay as milliseconds, so 94 seconds later shows as one more
            ' minute and 34 seconds.
            MStotal = CInt(shown.Substring(0, 2)) * 60000 + CInt(shown.Substring(2, 2)) * 1000 + CInt(shown.Substring(4, 2)) * 10
            ' After place 6, (6 + 1) Mod 7 = 0 ends editing.
            isEditing = (isEditing + 1) Mod 7
            showCaret()
            showCount()
        End If
    End Sub

    ' Enter and Escape end Edit Time, before a focused button takes them.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Returning True marks the key as handled, so it goes no further.
        If isEditing > 0 And (keyData = Keys.Enter Or keyData = Keys.Escape) Then
            isEditing = 0
            showCaret()
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub TitleLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TitleLabel.Click
        ' InputBox gives "" on Cancel, which leaves the title as it was.
        Dim title As String = InputBox("Type the title to show on the timer, eg. a group code or activity name.", "Change Title", TitleLabel.Text)
        If title = "" Then Return
        defName = title
        TitleLabel.Text = defName
    End Sub

    Private Sub addDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addDisplay.Click, Show_Notes.Click
        notes.Show()
    End Sub

    Private Sub minPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles minPanel.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ' isResize records a maximise and dimH the bounds before it. The window is fitted to the
    ' screen's working area by hand, since Mono reports a maximised borderless window as Normal
    ' and can't restore it.
    Private Sub maxPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles maxPanel.Click
        isResize = Not isResize
        If isResize Then
            dimH = Me.Bounds
            Me.Bounds = Screen.FromControl(Me).WorkingArea
        Else
            Me.Bounds = dimH
        End If
    End Sub

    Private Sub closePanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closePanel.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        CreatePPObj.ShowDialog()
    End Sub

    Private Sub Software_Key_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Software_Key.Click
        keyDialog.ShowDialog()
    End Sub

    Private Sub Mixer_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mixer_Select.Click
        MixerSelect.Label2.Text = "Select which computer mixer you wish to use with a" & vbNewLine & "microphone for sound operated timing"
        MixerSelect.ShowDialog()
        ' Capture restarts so the newly chosen mixer is used at once; warn shows the expired
        ' dialog if the key isn't valid.
        If sourceOpt = 1 Then
            stopWaveIn()
            initWaveIn(True)
        End If
    End Sub

    Private Sub Sound_Effect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sound_Effect.Click
        sfxDialog.ShowDialog()
    End Sub

    Private Sub Other_Options_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Other_Options.Click
        optionsDialog.ShowDialog()
    End Sub

    ' Each Help topic's text is the string resource named after its menu item.
    Private Sub helpTopic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Warning_.Click, The_Story.Click, How_To_Use.Click, Timing_Detentions.Click, Stopwatch_.Click, Clock_.Click, The_Buttons.Click, Change_Title.Click, Change_The_Time.Click, Lesson_Notes.Click, Saving_and_Loading.Click, A_Microphone.Click, The_Mixer.Click, Prevent_Feedback.Click
        alert(My.Resources.ResourceManager.GetString(sender.Name), sender.Text)
    End Sub

    Private Sub Product_Information_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Product_Information.Click
        ' The licence line shows only when CheckKey passes now; otherwise alTxt shows.
        productInfo.Label2.Text = "Lesson Timer 3" & vbCrLf & "ver " & versionN & vbCrLf & vbCrLf & If(CheckKey(), "Software Licensed for use at: " & My.Settings.orgName, alTxt)
        productInfo.ShowDialog()
    End Sub
End Class
