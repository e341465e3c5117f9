Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub UnhandledExceptions(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ' Only the stack trace is stored here and no dialog is shown. ExceptionObject is typed
        ' Object, so this call is late-bound.
        FatalError.errInfo = e.ExceptionObject.StackTrace.ToString
    End Sub

    Private Sub UnhandledThreads(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        ' When hideMixMess is True, the UI-thread exception is swallowed with no record kept.
        If hideMixMess = False Then
            MixError.errInfo = e.Exception.StackTrace.ToString
            MixError.ShowDialog()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window stays fully transparent while start-up runs, so the user sees only the
        ' splash; nothing in this method makes it visible again.
        Me.Opacity = 0

        ' Upgrade copies user settings saved by the previously installed build. Clearing the flag
        ' stops this from running again on later launches of the same build.
        If My.MySettings.Default.updateRequired Then
            My.MySettings.Default.Upgrade()
            My.Settings.updateRequired = False
        End If

        'add Panel1 to the form, dock it and send to the back behind all other controls
        With Panel1
            ' Docking is laid out in reverse z-order, so the panel at the back is docked first and
            ' fills the whole client area, behind the timer's own fill panel.
            .Parent = Me
            .Dock = DockStyle.Fill
            .SendToBack()
        End With

        versionN = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString

        'Used to give me an opportunity to obtain stack data for unhandled exceptions
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf UnhandledExceptions
        ' ThreadException covers exceptions on the UI thread. The AppDomain handler above catches
        ' the rest.
        AddHandler Application.ThreadException, AddressOf UnhandledThreads



        'Get's the commandline arguments and looks to see if one of them ends in .lt3 so that it can automatically load it if the user chose "always open with LT3" and then has double clicked on an lt3 file
        Dim checkM As New System.Text.RegularExpressions.Regex(".lt3$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        ' Index 0 is the executable's own path. If several arguments match and exist, the last one
        ' wins because CLpath is overwritten each time.
        For i As Integer = 0 To Environment.GetCommandLineArgs.Length - 1
            If checkM.IsMatch(Environment.GetCommandLineArgs(i)) = True Then
                If FileIO.FileSystem.FileExists(Environment.GetCommandLineArgs(i)) = True Then
                    CLpath = Environment.GetCommandLineArgs(i)
                End If
            End If
        Next

        If My.Settings.audChk = "-2" Then
            dateStamp()
        End If

        Dim splashLabelNarrative As String = "ver " + versionN & vbCrLf & vbCrLf


        If CheckKey() = True Then
            isKeyOk = True
            splashLabelNarrative &= "Software Licensed for use at: " & vbCrLf & My.Settings.orgName
        Else
            ' getDate() is treated as the number of trial days remaining. Zero still counts as a
            ' valid trial; only negative values mean it has expired. For example, licDur 30 and
            ' getDate() 12 give "30 day trial license, 12 days remain".
            If getDate() > -1 Then
                splashLabelNarrative &= licDur & " Day Trial Version License"
                isKeyOk = True
                alTxt = CStr(licDur) & " day trial license, " & CStr(CInt(getDate())) & " days remain"
            Else
                ' isKeyOk is not set on this path, so it keeps whatever value it already had.
                splashLabelNarrative &= licDur & " Day Trial Version License Expired"
                alTxt = CStr(licDur) & " day trial license has expired"
            End If

        End If

        splashLabelNarrative &= vbCrLf & vbCrLf & "Sam Carter" & vbCrLf & "Copyright 2011 - 2014" & vbCrLf & "All Rights Reserved"

        ToolTip1.Active = My.Settings.showToolTips

        form1Colour(currentColour)                 ' set the default colour

        isMinimised = Me.WindowState = FormWindowState.Minimized   ' tests if the form opens minimised - this can occur when you save it as minimised

        ' The label text must be filled before the splash becomes visible, because a blank label
        ' is what keeps the splash unseen.
        Splash.Label2.Text = splashLabelNarrative


        Splash.Visible = True         'this has to be true to ensure the splashtimer executes - the splash is not seen by the user so long as the splashlabel is blank
        splashTimer.Start()           'launch the splash timer - when this is enabled the A.Tick sub loads the splash


    End Sub
End Class
