Imports Lesson_Timer_3

' Software Key, Other Options, Help, Product Information and the window's own buttons.
Public Class MenuTests

    <Fact>
    Public Sub MadeUpKeyIsRefusedAndTheTrialStays()
        ' Software Key first shows a message naming the Organisation name field, dismissed here
        ' with Close; the key dialog is then opened and filled through its shared My.Forms
        ' instance.
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Assert.Contains("Organisation name", Answer(Sub() f.Software_Key.PerformClick(), press:="Close"))
               Dim key As keyDialog = Global.Lesson_Timer_3.My.MyProject.Forms.keyDialog
               key.Show()
               key.TextBox1.Text = "Hill School"
               key.TextBox2.Text = "0123456789abcdef0123"
               ' A 20-character key that is not accepted must leave the program in its trial:
               ' isKeyOk stays True, and neither keyNum nor orgName is written to the settings.
               Assert.Contains("was not accepted", Answer(Sub() key.Button1.PerformClick()))
               Assert.True(f.isKeyOk)
               Assert.Equal("", Global.Lesson_Timer_3.My.MySettings.Default.keyNum)
               Assert.Equal("", Global.Lesson_Timer_3.My.MySettings.Default.orgName)
           End Sub)
    End Sub

    <Fact>
    Public Sub OtherOptionsRecolourTheTimerAndKeepToolTipsOffAtTheNextStart()
        Ui(Sub()
               FreshHome()
               ' Tool tips are switched on before the start, so turning them off in the dialog is
               ' a real change that has to survive the restart below.
               Global.Lesson_Timer_3.My.MySettings.Default.showToolTips = True
               Dim f As Form1 = StartTimer()
               ' In the options dialog, Button3's back colour carries the timer colour, CheckBox1
               ' off turns tool tips off and CheckBox2 on keeps the window on top; Button1 applies
               ' the three.
               Answer(Sub() f.Other_Options.PerformClick(), Sub(d)
                                                                Dim o As optionsDialog = d
                                                                o.Button3.BackColor = Color.FromArgb(200, 60, 60)
                                                                o.CheckBox1.Checked = False
                                                                o.CheckBox2.Checked = True
                                                                o.Button1.PerformClick()
                                                            End Sub)
               Assert.Equal(Color.FromArgb(200, 60, 60).ToArgb(), f.BackColor.ToArgb())
               Assert.Equal(Color.FromArgb(200, 60, 60).ToArgb(), f.currentColour.ToArgb())
               Assert.False(f.ToolTip1.Active)
               Assert.True(f.TopMost)
               ' A second StartTimer starts from the saved settings, so tool tips off and TopMost
               ' must have been stored, not only applied to the first window.
               f = StartTimer()
               Assert.False(f.ToolTip1.Active)
               Assert.True(f.TopMost)
           End Sub)
    End Sub

    <Fact>
    Public Sub EachHelpTopicShowsItsOwnText()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Dim texts As New List(Of String)
               ' Each Help item except Product_Information is looked up in the resources by its
               ' Name, and what it shows must contain that text; 14 distinct texts means no two
               ' topics share one.
               For Each topic As ToolStripMenuItem In f.Help_.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i IsNot f.Product_Information)
                   Dim text As String = Global.Lesson_Timer_3.My.Resources.ResourceManager.GetString(topic.Name)
                   Assert.Contains(text, Answer(Sub() topic.PerformClick()))
                   texts.Add(text)
               Next
               Assert.Equal(14, texts.Distinct().Count())
           End Sub)
    End Sub

    <Fact>
    Public Sub ProductInformationNamesTheVersionAndTheLicence()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Dim seen As String = Answer(Sub() f.Product_Information.PerformClick())
               Assert.Contains("ver " & f.versionN, seen)
               ' A fresh home has the whole trial left, so the line reads 30 days remain.
               Assert.Contains("30 day trial license, 30 days remain", seen)
           End Sub)
    End Sub

    ' Minimise needs a window manager, which Xvfb alone has not: maximise and close are checked here.
    <Fact>
    Public Sub MaxPanelTogglesAndClosePanelClosesTheProgram()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               Run(f, "stopWaveIn")
               Dim first As Rectangle = f.Bounds
               ' The first click fills the screen's working area and keeps the former bounds in
               ' remMeSize; the second click puts those bounds back, and closePanel then disposes
               ' the form.
               Run(f.maxPanel, "OnClick", EventArgs.Empty)
               Assert.Equal(Screen.FromControl(f).WorkingArea, f.Bounds)
               Assert.Equal(first, Peek(f, "remMeSize"))
               Run(f.maxPanel, "OnClick", EventArgs.Empty)
               Assert.Equal(first, f.Bounds)
               Run(f.closePanel, "OnClick", EventArgs.Empty)
               Assert.True(f.IsDisposed)
           End Sub)
    End Sub
End Class
