Imports Lesson_Timer_3

' Sessions saved as .lt3 files, the recent list, the notes window, and the .lt3 named at start.
Public Class SessionTests

    ''' <summary>
    ''' Reads the My.Forms property on every call instead of holding one form, so after notes is
    ''' closed the next call reaches whatever instance that property gives then.
    ''' </summary>
    Private Shared ReadOnly notes As Func(Of notes) = Function() Global.Lesson_Timer_3.My.MyProject.Forms.notes

    <Fact>
    Public Sub SavedSessionComesBackFromOpenRecentAndFromTheCommandLine()
        Ui(Sub()
               FreshHome()
               Dim session As String = Path.Combine(Home, "a.lt3")
               Dim f As Form1 = StartTimer()
               ' The session's contents are set first: Stopwatch mode (one press from the start
               ' mode), 205000 ms, that is 3:25, a title, a colour, the notes text and both
               ' windows' bounds.
               f.Toggle_Mode.PerformClick()
               Poke(f, "MStotal", 205000.0)
               Answer(Sub() Run(f.TitleLabel, "OnClick", EventArgs.Empty), Sub(d) Descendants(d).OfType(Of TextBox).First().Text = "Year 9")
               f.currentColour = Color.FromArgb(40, 120, 200)
               f.form1Colour(f.currentColour)
               f.Show_Notes.PerformClick()
               notes().RTB1.Text = "Fractions, page 12"
               notes().Bounds = New Rectangle(50, 60, 300, 200)
               f.Bounds = New Rectangle(30, 40, 900, 420)
               f.curFilePath = session
               f.Save_Session.PerformClick()

               ' Every saved value is then changed, this press moving on to Clock, so the asserts
               ' below can only pass if reopening the file restores them.
               f.Toggle_Mode.PerformClick()
               Poke(f, "MStotal", 0.0)
               f.TitleLabel.Text = ""
               f.form1Colour(Color.White)
               notes().Close()
               f.Bounds = New Rectangle(10, 10, 700, 300)
               ' OnOpening is raised before the recent list is read, and the saved path must
               ' appear there as an item's text.
               Run(f.MainMenu, "OnOpening", New ComponentModel.CancelEventArgs())
               f.OpenRecentToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = session).PerformClick()

               Assert.Equal(205000.0, Peek(f, "MStotal"))
               Assert.Equal(2S, Peek(f, "sourceOpt"))
               Assert.Equal("Year 9", f.TitleLabel.Text)
               Assert.Equal(Color.FromArgb(40, 120, 200).ToArgb(), f.BackColor.ToArgb())
               Assert.Equal(New Rectangle(30, 40, 900, 420), f.Bounds)
               Assert.True(notes().Visible)
               Assert.Equal("Fractions, page 12", notes().RTB1.Text.Trim())
               Assert.Equal(New Rectangle(50, 60, 300, 200), notes().Bounds)
               Assert.Equal(session, f.curFilePath)

               ' Naming the file at start must bring back the same count and title as opening it
               ' from the menu.
               f = StartTimer(session)
               Assert.Equal(205000.0, Peek(f, "MStotal"))
               Assert.Equal("Year 9", f.TitleLabel.Text)

               Run(f.MainMenu, "OnOpening", New ComponentModel.CancelEventArgs())
               ' Clicking the last item of the recent list must leave the recent setting empty.
               f.OpenRecentToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Last().PerformClick()
               Assert.Empty(Global.Lesson_Timer_3.My.MySettings.Default.recent)
           End Sub)
    End Sub

    <Fact>
    Public Sub NotesOpenAgainWhereTheyWereClosed()
        Ui(Sub()
               FreshHome()
               Dim f As Form1 = StartTimer()
               f.Show_Notes.PerformClick()
               notes().Bounds = New Rectangle(600, 500, 300, 200)
               notes().Close()
               f.Show_Notes.PerformClick()
               Assert.Equal(New Rectangle(600, 500, 300, 200), notes().Bounds)
           End Sub)
    End Sub

    <Fact>
    Public Sub FileWithTooFewFieldsIsRefusedAndChangesNothing()
        Ui(Sub()
               FreshHome()
               Dim bad As String = Path.Combine(Home, "bad.lt3")
               ' Four fields are too few, so loading must fail with a message and leave the count,
               ' start mode 1, the file path and the recent list as they were.
               File.WriteAllText(bad, "12000 3 4 2")
               Dim f As Form1 = StartTimer()
               Poke(f, "MStotal", 5000.0)
               Dim seen As String = Answer(Sub() Run(f, "fileLoading", bad))
               Assert.Contains("could not be opened", seen)
               Assert.Equal(5000.0, Peek(f, "MStotal"))
               Assert.Equal(1S, Peek(f, "sourceOpt"))
               Assert.Null(f.curFilePath)
               Assert.Empty(Global.Lesson_Timer_3.My.MySettings.Default.recent)
           End Sub)
    End Sub
End Class
