Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Lesson_Timer_3

' What the tests share: one thread for all the forms (default instances and timers belong to the
' thread that made them), a first start's settings under the isolated HOME, the timer started as
' the program starts it, Form1's private members, and answers to the modal dialogs a job opens.
Friend Module Harness

    Friend ReadOnly Home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Friend ReadOnly StampPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread
    Friend SplashText As String

    Friend Sub Ui(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each a As Action In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex))
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' A first start: no trial stamp, default settings, the EULA accepted and a stand-in mixer chosen.
    Friend Sub FreshHome()
        Directory.CreateDirectory(Path.GetDirectoryName(StampPath.Replace("\", "/")))
        If File.Exists(StampPath) Then
            File.SetAttributes(StampPath, FileAttributes.Normal)
            File.Delete(StampPath)
        End If
        With Global.Lesson_Timer_3.My.MySettings.Default
            .updateRequired = False
            .audChk = "-2"
            .orgName = ""
            .keyNum = ""
            .eulaOK = True
            .selectedMixer = "Stand-in Microphone 1"
            .sfxCymbal = True
            .sfxPath = ""
            .sfxVol = 100
            .recent.Clear()
        End With
        Environment.SetEnvironmentVariable("WINMM_DEVICES", Nothing)
        Environment.SetEnvironmentVariable("WINMM_INPUT", Nothing)
    End Sub

    ' Starts the program's main form as the program does (Load, then the splash timer's tick, with
    ' the .lt3 named on the command line if given),
    ' after stopping and closing whatever an earlier test left open.
    Friend Function StartTimer(Optional ByVal commandLinePath As String = Nothing) As Form1
        For Each old As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf old Is Form1 AndAlso CShort(Peek(old, "sourceOpt")) = 1 Then Run(old, "stopWaveIn")
            old.Dispose()
        Next
        Dim f As Form1 = Global.Lesson_Timer_3.My.MyProject.Forms.Form1
        f.Show()
        Pump(50)
        SplashText = Global.Lesson_Timer_3.My.MyProject.Forms.Splash.Label2.Text
        If commandLinePath IsNot Nothing Then Poke(f, "CLpath", commandLinePath)
        Run(f, "splashTimer_Tick", f, EventArgs.Empty)
        Pump(50)
        Return f
    End Function

    Friend Sub Pump(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Now < until
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Friend Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Members).Invoke(target, args)
    End Function

    Friend Function Peek(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Members).GetValue(target)
    End Function

    Friend Sub Poke(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    ' Runs a job while answering each modal dialog it opens: fill sets the dialog up, then the
    ' button with the text press is pressed, or the dialog closed; one still open after that is
    ' closed. Returns the dialogs' texts.
    Friend Function Answer(ByVal job As Action, Optional ByVal fill As Action(Of Form) = Nothing, Optional ByVal press As String = "OK") As String
        Dim seen As String = ""
        Dim answered As New HashSet(Of Form)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal And o.Visible)
                               If d Is Nothing Then Return
                               If Not answered.Add(d) Then
                                   d.Close()
                                   Return
                               End If
                               Dim all As IEnumerable(Of Control) = Descendants(d)
                               Dim message As FieldInfo = d.GetType().GetField("msgbox_text", Members)
                               seen &= d.Text & vbLf & String.Join(vbLf, all.Select(Function(c) c.Text)) & If(message Is Nothing, "", vbLf & message.GetValue(d)) & vbLf
                               ' After the tick, so that a dialog this opens gets ticks of its own.
                               d.BeginInvoke(New Action(Sub()
                                                            If fill IsNot Nothing Then fill(d)
                                                            Dim button As Button = all.OfType(Of Button).FirstOrDefault(Function(b) b.Text = press)
                                                            If button Is Nothing Then d.Close() Else button.PerformClick()
                                                        End Sub))
                           End Sub
        t.Start()
        job()
        t.Dispose()
        Return seen
    End Function

    Friend Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ' The trial stamp file as the program writes it, dated the given number of days back.
    Friend Sub WriteStamp(ByVal daysBack As Integer)
        Dim t As Date = Now.AddDays(-daysBack)
        Dim fill As Func(Of Integer, String) = Function(n) New String("x"c, n)
        File.WriteAllText(StampPath, fill(400) & t.ToString("yyyy") & fill(199) & t.ToString("MM") & fill(199) & t.ToString("dd") & fill(99) & t.ToString("HH") & fill(49) & t.ToString("mm") & fill(50))
    End Sub
End Module
