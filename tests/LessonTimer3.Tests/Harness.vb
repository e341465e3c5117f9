Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Lesson_Timer_3

' What the tests share: one thread for all the forms (default instances and timers belong to the
' thread that made them), a first start's settings under the isolated HOME, the timer started as
' the program starts it, Form1's private members, and answers to the modal dialogs a job opens.
Friend Module Harness

    Friend ReadOnly StampPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\3jhdg3h47-ejdnkmwfc-4tjnk3nf.ini"
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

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

    ' Starts the program's main form as the program does (Load, then the splash timer's tick),
    ' after stopping and closing whatever an earlier test left open.
    Friend Function StartTimer() As Form1
        For Each old As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf old Is Form1 AndAlso CShort(Peek(old, "sourceOpt")) = 1 Then Run(old, "stopWaveIn")
            old.Dispose()
        Next
        Dim f As Form1 = Global.Lesson_Timer_3.My.MyProject.Forms.Form1
        f.Show()
        Pump(50)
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

    ' Runs a job while answering the first modal dialog it opens: types into its text box when
    ' asked to, then presses the button with that text, or closes it. Returns all of its text.
    Friend Function Answer(ByVal job As Action, Optional ByVal typed As String = Nothing, Optional ByVal press As String = "OK") As String
        Dim seen As String = Nothing
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Modal)
                               If d Is Nothing Or seen IsNot Nothing Then Return
                               Dim all As IEnumerable(Of Control) = Descendants(d)
                               Dim box As TextBox = all.OfType(Of TextBox).FirstOrDefault()
                               If typed IsNot Nothing And box IsNot Nothing Then box.Text = typed
                               Dim message As FieldInfo = d.GetType().GetField("msgbox_text", Members)
                               seen = d.Text & vbLf & String.Join(vbLf, all.Select(Function(c) c.Text)) & If(message Is Nothing, "", vbLf & message.GetValue(d))
                               Dim button As Button = all.OfType(Of Button).FirstOrDefault(Function(b) b.Text = press)
                               If button Is Nothing Then d.Close() Else button.PerformClick()
                           End Sub
        t.Start()
        job()
        t.Dispose()
        Return seen
    End Function

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function
End Module
