' Designer-side part of Form1. It disposes the form's component container and declares the form's
' controls, along with the Private and Friend state the rest of the class works with. Controls are
' held WithEvents so that handlers elsewhere in the class can bind to them through Handles
' clauses. The fields hold an NAudio capture object, offset, pressed-flag and factor values
' grouped under VU and Mic prefixes, timing values, a digit image table, and window geometry and
' session data. The closing constants are Win32 non-client hit-test codes.
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Web
Imports NAudio.Wave
Imports AxWMPLib
Imports WMPLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws, so the window handle is still released.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing True), not
            ' during finalization, where managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four PictureBoxes each show one digit image taken from the digs table.
    ''' </summary>
    Friend WithEvents digit3 As System.Windows.Forms.PictureBox
    Friend WithEvents digit4 As System.Windows.Forms.PictureBox
    Friend WithEvents digit5 As System.Windows.Forms.PictureBox
    Friend WithEvents digit6 As System.Windows.Forms.PictureBox
    Friend WithEvents Save_As As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Open_Session As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents line As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Sound_Effect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Other_Options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Software_Key As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Help_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Warning_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents The_Story As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents How_To_Use As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timing_Detentions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stopwatch_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Clock_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents The_Buttons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Change_Title As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Change_The_Time As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lesson_Notes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Saving_and_Loading As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents A_Microphone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents The_Mixer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Prevent_Feedback As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Product_Information As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Save_Session As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Show_Notes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Toggle_Mode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Count_Up As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stop_Count As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Count_Down As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Edit_Time As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Reset_Count As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DragPanel As System.Windows.Forms.Panel
    Friend WithEvents minPanel As System.Windows.Forms.Panel
    Friend WithEvents closePanel As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents micLevelHolder As System.Windows.Forms.Panel
    Friend WithEvents levelVolHolder As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OpenRecentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mixer_Select As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents maxPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents ClearWaitTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' This stays Nothing until a capture device is created and assigned.
    ''' </summary>
    Private audRef As NAudio.Wave.WaveIn
    Private VUoffset As Point
    Private VUdown As Boolean
    Private Micoffset As Point
    Private Micdown As Boolean
    Private VUfact As Decimal
    Private Micfact As Decimal
    Private Micvol As Decimal
    Private maxVol As Integer
    Private VUtrig As Integer
    Private remVU As Integer
    Private remMic As Integer
    Private remHeight As Integer
    ''' <summary>
    ''' Byte limits this id to 0 through 255.
    ''' </summary>
    Private activeButId As Byte
    Private sourceOpt As Short
    ''' <summary>
    ''' This is an Integer rather than a Boolean, so it can hold more than two states.
    ''' </summary>
    Private isEditing As Integer
    Private isCount As Boolean
    Private timeStamp As Date
    Private MStotal As Double
    ''' <summary>
    ''' The array is built once, when the form is constructed, and its index equals the digit value.
    ''' For example, digs(7) is My.Resources.seven, so a value of 7 maps straight to its image with
    ''' no lookup.
    ''' </summary>
    Private digs As Image() = {My.Resources.zero, My.Resources.one, My.Resources.two, My.Resources.three, My.Resources.four, My.Resources.five, My.Resources.six, My.Resources.seven, My.Resources.eight, My.Resources.nine}
    Private isWaveIn As Boolean
    Friend isKeyOk As Boolean
    Private alTxt As String
    ''' <summary>
    ''' This array is Nothing until assigned, so it must be created before any element is read or
    ''' written.
    ''' </summary>
    Private conts As Boolean()
    Private isResize As Boolean
    Friend curFilePath As String
    Friend extraX As Integer
    Friend extraY As Integer
    Friend extraW As Integer
    Friend extraH As Integer
    Friend HX As Integer
    Friend HY As Integer
    Friend HW As Integer
    Friend HH As Integer
    Friend dimH As Rectangle
    Private CLpath As String
    ''' <summary>
    ''' Starts at 30 unless another value is assigned.
    ''' </summary>
    Friend licDur As Integer = 30
    Private remVUFact As Decimal
    Private remVUSliderHeight As Integer
    Private remVUTrig As Integer
    Friend hideMixMess As Boolean
    ''' <summary>
    ''' In VB the 19 is the upper bound, so the array has 20 slots, indexes 0 to 19, and each starts
    ''' as Nothing.
    ''' </summary>
    Private colImg(19) As Bitmap
    Friend notesRTF As String = ""
    Friend defName As String
    Private sData As String
    ''' <summary>
    ''' FromArgb with three arguments gives full alpha (255); equal red, green and blue of 193 make
    ''' a light neutral grey.
    ''' </summary>
    Friend currentColour As Color = Color.FromArgb(193, 193, 193)
    Private remMeSize As Rectangle
    Private isMinimised As Boolean
    Friend versionN As String

    ''' <summary>
    ''' Win32 hit-test results. When a WM_NCHITTEST handler returns HTCAPTION (2), a drag on that
    ''' point moves the window as if on a title bar.
    ''' </summary>
    Private Const HTCAPTION As Integer = 2
    ''' <summary>
    ''' HTLEFT through HTBOTTOMRIGHT (10 to 17) mark the edges and corners. Returning one of them
    ''' makes Windows start a resize from that side, so HTBOTTOMRIGHT (17) resizes both width and
    ''' height.
    ''' </summary>
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMLEFT As Integer = 16
    Private Const HTBOTTOMRIGHT As Integer = 17
    ''' <summary>
    ''' WM_NCHITTEST (&amp;H84, decimal 132) is the message Windows sends to ask which part of the
    ''' window lies under the cursor.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84

End Class
