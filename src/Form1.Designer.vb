Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MicSlider = New System.Windows.Forms.Panel()
        Me.MainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Save_As = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_Session = New System.Windows.Forms.ToolStripMenuItem()
        Me.Open_Session = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Show_Notes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toggle_Mode = New System.Windows.Forms.ToolStripMenuItem()
        Me.Count_Up = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stop_Count = New System.Windows.Forms.ToolStripMenuItem()
        Me.Count_Down = New System.Windows.Forms.ToolStripMenuItem()
        Me.Reset_Count = New System.Windows.Forms.ToolStripMenuItem()
        Me.Edit_Time = New System.Windows.Forms.ToolStripMenuItem()
        Me.line = New System.Windows.Forms.ToolStripSeparator()
        Me.Software_Key = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mixer_Select = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sound_Effect = New System.Windows.Forms.ToolStripMenuItem()
        Me.Other_Options = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Help_ = New System.Windows.Forms.ToolStripMenuItem()
        Me.Warning_ = New System.Windows.Forms.ToolStripMenuItem()
        Me.The_Story = New System.Windows.Forms.ToolStripMenuItem()
        Me.How_To_Use = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timing_Detentions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stopwatch_ = New System.Windows.Forms.ToolStripMenuItem()
        Me.Clock_ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.The_Buttons = New System.Windows.Forms.ToolStripMenuItem()
        Me.Change_Title = New System.Windows.Forms.ToolStripMenuItem()
        Me.Change_The_Time = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lesson_Notes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Saving_and_Loading = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.A_Microphone = New System.Windows.Forms.ToolStripMenuItem()
        Me.The_Mixer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Prevent_Feedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.Product_Information = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSession = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChooseSFX = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.showHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hwarn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hstory = New System.Windows.Forms.ToolStripMenuItem()
        Me.Husing = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Hdetentions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hstopwatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hclock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Hbuttons = New System.Windows.Forms.ToolStripMenuItem()
        Me.Htitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.Htime = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hsmall = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Hsaveload = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Hmic = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hmixer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hfeedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VUSlider = New System.Windows.Forms.Panel()
        Me.VUblue = New System.Windows.Forms.Panel()
        Me.VUKnob = New System.Windows.Forms.Panel()
        Me.MicKnob = New System.Windows.Forms.Panel()
        Me.Cup = New System.Windows.Forms.Button()
        Me.Cstop = New System.Windows.Forms.Button()
        Me.Cdown = New System.Windows.Forms.Button()
        Me.CReset = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.caret1 = New System.Windows.Forms.PictureBox()
        Me.caret2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.caret3 = New System.Windows.Forms.PictureBox()
        Me.caret4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.caret5 = New System.Windows.Forms.PictureBox()
        Me.caret6 = New System.Windows.Forms.PictureBox()
        Me.digit1 = New System.Windows.Forms.PictureBox()
        Me.digit2 = New System.Windows.Forms.PictureBox()
        Me.digit3 = New System.Windows.Forms.PictureBox()
        Me.digit4 = New System.Windows.Forms.PictureBox()
        Me.digit5 = New System.Windows.Forms.PictureBox()
        Me.digit6 = New System.Windows.Forms.PictureBox()
        Me.manualCycle = New System.Windows.Forms.Timer(Me.components)
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.splashTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Options = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.addDisplay = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.micLevelHolder = New System.Windows.Forms.Panel()
        Me.levelVolHolder = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.DragPanel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.minPanel = New System.Windows.Forms.Panel()
        Me.closePanel = New System.Windows.Forms.Panel()
        Me.maxPanel = New System.Windows.Forms.Panel()
        Me.ClearWaitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.VUSlider.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caret6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digit6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.DragPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MicSlider
        '
        Me.MicSlider.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MicSlider.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MicSlider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MicSlider.Location = New System.Drawing.Point(39, 0)
        Me.MicSlider.Margin = New System.Windows.Forms.Padding(0)
        Me.MicSlider.Name = "MicSlider"
        Me.MicSlider.Size = New System.Drawing.Size(7, 253)
        Me.MicSlider.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MicSlider, "Adjust the sensitivity of Sound Activated Timing - see the moving blue bar.")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Save_As, Me.Save_Session, Me.Open_Session, Me.OpenRecentToolStripMenuItem, Me.ToolStripSeparator14, Me.ToolStripMenuItem2, Me.ToolStripSeparator12, Me.Show_Notes, Me.ToolStripSeparator13, Me.Toggle_Mode, Me.Count_Up, Me.Stop_Count, Me.Count_Down, Me.Reset_Count, Me.Edit_Time, Me.line, Me.Software_Key, Me.Mixer_Select, Me.Sound_Effect, Me.Other_Options, Me.ToolStripSeparator7, Me.Help_})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(185, 408)
        '
        'Save_As
        '
        Me.Save_As.Image = My.Resources.Resources.menu0
        Me.Save_As.Name = "Save_As"
        Me.Save_As.Size = New System.Drawing.Size(184, 22)
        Me.Save_As.Text = "Save As..."
        Me.Save_As.ToolTipText = "Save the current timer as a new Lesson Timer 3 file (.lt3)"
        '
        'Save_Session
        '
        Me.Save_Session.Image = My.Resources.Resources.menu1
        Me.Save_Session.Name = "Save_Session"
        Me.Save_Session.Size = New System.Drawing.Size(184, 22)
        Me.Save_Session.Text = "Save"
        Me.Save_Session.ToolTipText = "Re-save the current timer"
        '
        'Open_Session
        '
        Me.Open_Session.Image = My.Resources.Resources.menu2
        Me.Open_Session.Name = "Open_Session"
        Me.Open_Session.Size = New System.Drawing.Size(184, 22)
        Me.Open_Session.Text = "Open"
        Me.Open_Session.ToolTipText = "Open an existing timer file (.lt3)"
        '
        'OpenRecentToolStripMenuItem
        '
        Me.OpenRecentToolStripMenuItem.Image = My.Resources.Resources.menu2
        Me.OpenRecentToolStripMenuItem.Name = "OpenRecentToolStripMenuItem"
        Me.OpenRecentToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.OpenRecentToolStripMenuItem.Text = "Open Recent"
        Me.OpenRecentToolStripMenuItem.ToolTipText = "Open a recently used timer file by clicking one from a list"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "Add to Powerpoint®"
        Me.ToolStripMenuItem2.ToolTipText = "Save the current timer as an object which can be pasted into Microsoft Office® d" & _
    "ocuments"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(181, 6)
        '
        'Show_Notes
        '
        Me.Show_Notes.Image = My.Resources.Resources.menum9
        Me.Show_Notes.Name = "Show_Notes"
        Me.Show_Notes.Size = New System.Drawing.Size(184, 22)
        Me.Show_Notes.Text = "Show Notes"
        Me.Show_Notes.ToolTipText = "Open a window into which lesson notes can be typed. These will be saved along wit" & _
    "h the current timer"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(181, 6)
        '
        'Toggle_Mode
        '
        Me.Toggle_Mode.Image = My.Resources.Resources.menu10
        Me.Toggle_Mode.Name = "Toggle_Mode"
        Me.Toggle_Mode.Size = New System.Drawing.Size(184, 22)
        Me.Toggle_Mode.Text = "Toggle Mode"
        Me.Toggle_Mode.ToolTipText = "Cycles the timer display through Stopwatch, Sound Activated Timing and Clock mode" & _
    "s"
        '
        'Count_Up
        '
        Me.Count_Up.Image = My.Resources.Resources.menu11
        Me.Count_Up.Name = "Count_Up"
        Me.Count_Up.Size = New System.Drawing.Size(184, 22)
        Me.Count_Up.Text = "Count Up"
        Me.Count_Up.ToolTipText = "Starts the timer counting up (waits for excessive sound if in sound activated mod" & _
    "e)"
        '
        'Stop_Count
        '
        Me.Stop_Count.Image = My.Resources.Resources.menu12
        Me.Stop_Count.Name = "Stop_Count"
        Me.Stop_Count.Size = New System.Drawing.Size(184, 22)
        Me.Stop_Count.Text = "Stop Count"
        Me.Stop_Count.ToolTipText = "Stops the timer from counting"
        '
        'Count_Down
        '
        Me.Count_Down.Image = My.Resources.Resources.menu13
        Me.Count_Down.Name = "Count_Down"
        Me.Count_Down.Size = New System.Drawing.Size(184, 22)
        Me.Count_Down.Text = "Count Down"
        Me.Count_Down.ToolTipText = "Starts the timer counting down (waits for reduced sound if in sound activated mod" & _
    "e)"
        '
        'Reset_Count
        '
        Me.Reset_Count.Image = My.Resources.Resources.menu14
        Me.Reset_Count.Name = "Reset_Count"
        Me.Reset_Count.Size = New System.Drawing.Size(184, 22)
        Me.Reset_Count.Text = "Reset Count"
        Me.Reset_Count.ToolTipText = "Resets counter to zero"
        '
        'Edit_Time
        '
        Me.Edit_Time.Image = My.Resources.Resources.menu15
        Me.Edit_Time.Name = "Edit_Time"
        Me.Edit_Time.Size = New System.Drawing.Size(184, 22)
        Me.Edit_Time.Text = "Edit Time"
        Me.Edit_Time.ToolTipText = "Creates a caret over the timer display to allow a new timer value to be typed in"
        '
        'line
        '
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(181, 6)
        '
        'Software_Key
        '
        Me.Software_Key.Image = My.Resources.Resources.menu5
        Me.Software_Key.Name = "Software_Key"
        Me.Software_Key.Size = New System.Drawing.Size(184, 22)
        Me.Software_Key.Text = "Software Key"
        Me.Software_Key.ToolTipText = "Enter a software key from Alex Morgan to permanently unlock all timer features aft" & _
    "er the 30 day trial period"
        '
        'Mixer_Select
        '
        Me.Mixer_Select.Image = My.Resources.Resources.menum11
        Me.Mixer_Select.Name = "Mixer_Select"
        Me.Mixer_Select.Size = New System.Drawing.Size(184, 22)
        Me.Mixer_Select.Text = "Choose Mixer"
        Me.Mixer_Select.ToolTipText = "From a list, choose which computer mixer to use for sound activated timing"
        '
        'Sound_Effect
        '
        Me.Sound_Effect.Image = My.Resources.Resources.menu3
        Me.Sound_Effect.Name = "Sound_Effect"
        Me.Sound_Effect.Size = New System.Drawing.Size(184, 22)
        Me.Sound_Effect.Text = "Sound Effect"
        Me.Sound_Effect.ToolTipText = "Choose a sound effect file or default cymbal which is played when the timer reach" & _
    "es zero"
        '
        'Other_Options
        '
        Me.Other_Options.Image = My.Resources.Resources.menu4
        Me.Other_Options.Name = "Other_Options"
        Me.Other_Options.Size = New System.Drawing.Size(184, 22)
        Me.Other_Options.Text = "Other Options"
        Me.Other_Options.ToolTipText = "Set timer colours, fonts and shortcuts"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(181, 6)
        '
        'Help_
        '
        Me.Help_.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Warning_, Me.The_Story, Me.How_To_Use, Me.ToolStripSeparator8, Me.Timing_Detentions, Me.Stopwatch_, Me.Clock_, Me.ToolStripSeparator9, Me.The_Buttons, Me.Change_Title, Me.Change_The_Time, Me.Lesson_Notes, Me.ToolStripSeparator10, Me.Saving_and_Loading, Me.ToolStripSeparator11, Me.A_Microphone, Me.The_Mixer, Me.Prevent_Feedback, Me.Product_Information})
        Me.Help_.Image = My.Resources.Resources.menu6
        Me.Help_.Name = "Help_"
        Me.Help_.Size = New System.Drawing.Size(184, 22)
        Me.Help_.Text = "Help"
        '
        'Warning_
        '
        Me.Warning_.Image = My.Resources.Resources.exclam
        Me.Warning_.Name = "Warning_"
        Me.Warning_.Size = New System.Drawing.Size(181, 22)
        Me.Warning_.Text = "Warning!"
        '
        'The_Story
        '
        Me.The_Story.Image = My.Resources.Resources.menum1
        Me.The_Story.Name = "The_Story"
        Me.The_Story.Size = New System.Drawing.Size(181, 22)
        Me.The_Story.Text = "The Story"
        '
        'How_To_Use
        '
        Me.How_To_Use.Image = My.Resources.Resources.menum2
        Me.How_To_Use.Name = "How_To_Use"
        Me.How_To_Use.Size = New System.Drawing.Size(181, 22)
        Me.How_To_Use.Text = "How To Use"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(178, 6)
        '
        'Timing_Detentions
        '
        Me.Timing_Detentions.Image = My.Resources.Resources.menum3
        Me.Timing_Detentions.Name = "Timing_Detentions"
        Me.Timing_Detentions.Size = New System.Drawing.Size(181, 22)
        Me.Timing_Detentions.Text = "Timing Detentions"
        '
        'Stopwatch_
        '
        Me.Stopwatch_.Image = My.Resources.Resources.menum4
        Me.Stopwatch_.Name = "Stopwatch_"
        Me.Stopwatch_.Size = New System.Drawing.Size(181, 22)
        Me.Stopwatch_.Text = "Stopwatch"
        '
        'Clock_
        '
        Me.Clock_.Image = My.Resources.Resources.menum5
        Me.Clock_.Name = "Clock_"
        Me.Clock_.Size = New System.Drawing.Size(181, 22)
        Me.Clock_.Text = "Clock"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(178, 6)
        '
        'The_Buttons
        '
        Me.The_Buttons.Image = My.Resources.Resources.menum6
        Me.The_Buttons.Name = "The_Buttons"
        Me.The_Buttons.Size = New System.Drawing.Size(181, 22)
        Me.The_Buttons.Text = "The Buttons"
        '
        'Change_Title
        '
        Me.Change_Title.Image = My.Resources.Resources.menum7
        Me.Change_Title.Name = "Change_Title"
        Me.Change_Title.Size = New System.Drawing.Size(181, 22)
        Me.Change_Title.Text = "Change Title"
        '
        'Change_The_Time
        '
        Me.Change_The_Time.Image = My.Resources.Resources.menum8
        Me.Change_The_Time.Name = "Change_The_Time"
        Me.Change_The_Time.Size = New System.Drawing.Size(181, 22)
        Me.Change_The_Time.Text = "Change the Time"
        '
        'Lesson_Notes
        '
        Me.Lesson_Notes.Image = My.Resources.Resources.menum9
        Me.Lesson_Notes.Name = "Lesson_Notes"
        Me.Lesson_Notes.Size = New System.Drawing.Size(181, 22)
        Me.Lesson_Notes.Text = "Lesson Notes"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(178, 6)
        '
        'Saving_and_Loading
        '
        Me.Saving_and_Loading.Image = My.Resources.Resources.menum10
        Me.Saving_and_Loading.Name = "Saving_and_Loading"
        Me.Saving_and_Loading.Size = New System.Drawing.Size(181, 22)
        Me.Saving_and_Loading.Text = "Saving and Loading"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(178, 6)
        '
        'A_Microphone
        '
        Me.A_Microphone.Image = My.Resources.Resources.menum11
        Me.A_Microphone.Name = "A_Microphone"
        Me.A_Microphone.Size = New System.Drawing.Size(181, 22)
        Me.A_Microphone.Text = "A Microphone"
        '
        'The_Mixer
        '
        Me.The_Mixer.Image = My.Resources.Resources.menum12
        Me.The_Mixer.Name = "The_Mixer"
        Me.The_Mixer.Size = New System.Drawing.Size(181, 22)
        Me.The_Mixer.Text = "The Mixer"
        '
        'Prevent_Feedback
        '
        Me.Prevent_Feedback.Image = My.Resources.Resources.menum13
        Me.Prevent_Feedback.Name = "Prevent_Feedback"
        Me.Prevent_Feedback.Size = New System.Drawing.Size(181, 22)
        Me.Prevent_Feedback.Text = "Prevent Feedback"
        '
        'Product_Information
        '
        Me.Product_Information.Image = My.Resources.Resources.menu6
        Me.Product_Information.Name = "Product_Information"
        Me.Product_Information.Size = New System.Drawing.Size(181, 22)
        Me.Product_Information.Text = "Product Information"
        '
        'SaveFile
        '
        Me.SaveFile.Image = My.Resources.Resources.menu1
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.Size = New System.Drawing.Size(153, 22)
        Me.SaveFile.Text = "Save Session"
        '
        'LoadSession
        '
        Me.LoadSession.Image = My.Resources.Resources.menu2
        Me.LoadSession.Name = "LoadSession"
        Me.LoadSession.Size = New System.Drawing.Size(153, 22)
        Me.LoadSession.Text = "Open Session"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(150, 6)
        '
        'ChooseSFX
        '
        Me.ChooseSFX.Image = My.Resources.Resources.menu3
        Me.ChooseSFX.Name = "ChooseSFX"
        Me.ChooseSFX.Size = New System.Drawing.Size(153, 22)
        Me.ChooseSFX.Text = "Sound Effect"
        '
        'OtherOption
        '
        Me.OtherOption.Image = My.Resources.Resources.menu4
        Me.OtherOption.Name = "OtherOption"
        Me.OtherOption.Size = New System.Drawing.Size(153, 22)
        Me.OtherOption.Text = "Other Options"
        '
        'SoftwareKey
        '
        Me.SoftwareKey.Image = My.Resources.Resources.menu5
        Me.SoftwareKey.Name = "SoftwareKey"
        Me.SoftwareKey.Size = New System.Drawing.Size(153, 22)
        Me.SoftwareKey.Text = "Software Key"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(150, 6)
        '
        'showHelp
        '
        Me.showHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hwarn, Me.Hstory, Me.Husing, Me.ToolStripSeparator1, Me.Hdetentions, Me.Hstopwatch, Me.Hclock, Me.ToolStripSeparator2, Me.Hbuttons, Me.Htitle, Me.Htime, Me.Hsmall, Me.ToolStripSeparator3, Me.Hsaveload, Me.ToolStripSeparator4, Me.Hmic, Me.Hmixer, Me.Hfeedback, Me.ToolStripMenuItem1})
        Me.showHelp.Image = My.Resources.Resources.menu6
        Me.showHelp.Name = "showHelp"
        Me.showHelp.Size = New System.Drawing.Size(153, 22)
        Me.showHelp.Text = "Help"
        '
        'Hwarn
        '
        Me.Hwarn.Image = My.Resources.Resources.exclam
        Me.Hwarn.Name = "Hwarn"
        Me.Hwarn.Size = New System.Drawing.Size(181, 22)
        Me.Hwarn.Text = "Warning!"
        '
        'Hstory
        '
        Me.Hstory.Image = My.Resources.Resources.menum1
        Me.Hstory.Name = "Hstory"
        Me.Hstory.Size = New System.Drawing.Size(181, 22)
        Me.Hstory.Text = "The Story"
        '
        'Husing
        '
        Me.Husing.Image = My.Resources.Resources.menum2
        Me.Husing.Name = "Husing"
        Me.Husing.Size = New System.Drawing.Size(181, 22)
        Me.Husing.Text = "How To Use"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'Hdetentions
        '
        Me.Hdetentions.Image = My.Resources.Resources.menum3
        Me.Hdetentions.Name = "Hdetentions"
        Me.Hdetentions.Size = New System.Drawing.Size(181, 22)
        Me.Hdetentions.Text = "Timing Detentions"
        '
        'Hstopwatch
        '
        Me.Hstopwatch.Image = My.Resources.Resources.menum4
        Me.Hstopwatch.Name = "Hstopwatch"
        Me.Hstopwatch.Size = New System.Drawing.Size(181, 22)
        Me.Hstopwatch.Text = "Stopwatch"
        '
        'Hclock
        '
        Me.Hclock.Image = My.Resources.Resources.menum5
        Me.Hclock.Name = "Hclock"
        Me.Hclock.Size = New System.Drawing.Size(181, 22)
        Me.Hclock.Text = "Clock"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'Hbuttons
        '
        Me.Hbuttons.Image = My.Resources.Resources.menum6
        Me.Hbuttons.Name = "Hbuttons"
        Me.Hbuttons.Size = New System.Drawing.Size(181, 22)
        Me.Hbuttons.Text = "The Buttons"
        '
        'Htitle
        '
        Me.Htitle.Image = My.Resources.Resources.menum7
        Me.Htitle.Name = "Htitle"
        Me.Htitle.Size = New System.Drawing.Size(181, 22)
        Me.Htitle.Text = "Change Title"
        '
        'Htime
        '
        Me.Htime.Image = My.Resources.Resources.menum8
        Me.Htime.Name = "Htime"
        Me.Htime.Size = New System.Drawing.Size(181, 22)
        Me.Htime.Text = "Change the Time"
        '
        'Hsmall
        '
        Me.Hsmall.Image = My.Resources.Resources.menum9
        Me.Hsmall.Name = "Hsmall"
        Me.Hsmall.Size = New System.Drawing.Size(181, 22)
        Me.Hsmall.Text = "Aide-mémoire"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(178, 6)
        '
        'Hsaveload
        '
        Me.Hsaveload.Image = My.Resources.Resources.menum10
        Me.Hsaveload.Name = "Hsaveload"
        Me.Hsaveload.Size = New System.Drawing.Size(181, 22)
        Me.Hsaveload.Text = "Saving + Loading"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'Hmic
        '
        Me.Hmic.Image = My.Resources.Resources.menum11
        Me.Hmic.Name = "Hmic"
        Me.Hmic.Size = New System.Drawing.Size(181, 22)
        Me.Hmic.Text = "A Microphone"
        '
        'Hmixer
        '
        Me.Hmixer.Image = My.Resources.Resources.menum12
        Me.Hmixer.Name = "Hmixer"
        Me.Hmixer.Size = New System.Drawing.Size(181, 22)
        Me.Hmixer.Text = "The Mixer"
        '
        'Hfeedback
        '
        Me.Hfeedback.Image = My.Resources.Resources.menum13
        Me.Hfeedback.Name = "Hfeedback"
        Me.Hfeedback.Size = New System.Drawing.Size(181, 22)
        Me.Hfeedback.Text = "Prevent Feedback"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.menu6
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem1.Text = "Product Information"
        '
        'VUSlider
        '
        Me.VUSlider.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VUSlider.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VUSlider.Controls.Add(Me.VUblue)
        Me.VUSlider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VUSlider.Location = New System.Drawing.Point(85, 0)
        Me.VUSlider.Margin = New System.Windows.Forms.Padding(0)
        Me.VUSlider.Name = "VUSlider"
        Me.VUSlider.Size = New System.Drawing.Size(37, 253)
        Me.VUSlider.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.VUSlider, "When using Sound Activated Timing, adjust the sound level at which timing starts/s" & _
    "tops.")
        '
        'VUblue
        '
        Me.VUblue.BackColor = System.Drawing.Color.DarkBlue
        Me.VUblue.Location = New System.Drawing.Point(-2, 180)
        Me.VUblue.Name = "VUblue"
        Me.VUblue.Size = New System.Drawing.Size(37, 98)
        Me.VUblue.TabIndex = 0
        '
        'VUKnob
        '
        Me.VUKnob.BackgroundImage = My.Resources.Resources.onOffSlider
        Me.VUKnob.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.VUKnob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VUKnob.Location = New System.Drawing.Point(82, 198)
        Me.VUKnob.Name = "VUKnob"
        Me.VUKnob.Size = New System.Drawing.Size(55, 10)
        Me.VUKnob.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.VUKnob, "When using Sound Activated Timing, adjust the sound level at which timing starts/s" & _
    "tops.")
        '
        'MicKnob
        '
        Me.MicKnob.BackgroundImage = My.Resources.Resources.levelSlider
        Me.MicKnob.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MicKnob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MicKnob.Location = New System.Drawing.Point(35, 198)
        Me.MicKnob.Name = "MicKnob"
        Me.MicKnob.Size = New System.Drawing.Size(27, 10)
        Me.MicKnob.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.MicKnob, "Adjust the sensitivity of Sound Activated Timing - see the moving blue bar.")
        '
        'Cup
        '
        Me.Cup.BackColor = System.Drawing.Color.Transparent
        Me.Cup.BackgroundImage = My.Resources.Resources.UpUp
        Me.Cup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cup.FlatAppearance.BorderSize = 0
        Me.Cup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cup.Location = New System.Drawing.Point(126, 24)
        Me.Cup.Margin = New System.Windows.Forms.Padding(0)
        Me.Cup.Name = "Cup"
        Me.Cup.Size = New System.Drawing.Size(62, 62)
        Me.Cup.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Cup, "Counts up when too loud if Sound Activated Timing. Counts up if Stopwatch.")
        Me.Cup.UseVisualStyleBackColor = False
        '
        'Cstop
        '
        Me.Cstop.BackColor = System.Drawing.Color.Transparent
        Me.Cstop.BackgroundImage = My.Resources.Resources.StUp
        Me.Cstop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cstop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cstop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cstop.FlatAppearance.BorderSize = 0
        Me.Cstop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cstop.Location = New System.Drawing.Point(188, 24)
        Me.Cstop.Margin = New System.Windows.Forms.Padding(0)
        Me.Cstop.Name = "Cstop"
        Me.Cstop.Size = New System.Drawing.Size(64, 62)
        Me.Cstop.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Cstop, "Pauses Sound Activated Timing and Stopwatch.")
        Me.Cstop.UseVisualStyleBackColor = False
        '
        'Cdown
        '
        Me.Cdown.BackColor = System.Drawing.Color.Transparent
        Me.Cdown.BackgroundImage = My.Resources.Resources.DnUp
        Me.Cdown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cdown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cdown.FlatAppearance.BorderSize = 0
        Me.Cdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cdown.Location = New System.Drawing.Point(252, 24)
        Me.Cdown.Margin = New System.Windows.Forms.Padding(0)
        Me.Cdown.Name = "Cdown"
        Me.Cdown.Size = New System.Drawing.Size(65, 62)
        Me.Cdown.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Cdown, "Counts down when quiet if Sound Activated Timing. Counts down if Stopwatch.")
        Me.Cdown.UseVisualStyleBackColor = False
        '
        'CReset
        '
        Me.CReset.BackColor = System.Drawing.Color.Transparent
        Me.CReset.BackgroundImage = My.Resources.Resources.ZeUp
        Me.CReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CReset.FlatAppearance.BorderSize = 0
        Me.CReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CReset.Location = New System.Drawing.Point(317, 24)
        Me.CReset.Margin = New System.Windows.Forms.Padding(0)
        Me.CReset.Name = "CReset"
        Me.CReset.Size = New System.Drawing.Size(63, 62)
        Me.CReset.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.CReset, "Resets count to zero if Sound Activated Timing or Stopwatch.")
        Me.CReset.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 16
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.139981!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.22987!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.92925!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.22987!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.92925!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.162455!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.22987!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.92925!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.22987!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.92925!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.162455!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.679901!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.729431!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.679901!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.729431!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.079968!))
        Me.TableLayoutPanel1.ContextMenuStrip = Me.MainMenu
        Me.TableLayoutPanel1.Controls.Add(Me.AxWindowsMediaPlayer1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.caret1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.caret2, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.caret3, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.caret4, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox2, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.caret5, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.caret6, 13, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.digit1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.digit2, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.digit3, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.digit4, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.digit5, 12, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.digit6, 14, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(170, 96)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.35433!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.29134!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 53.14961!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.20472!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(727, 253)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(3, 3)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(16, 32)
        Me.AxWindowsMediaPlayer1.TabIndex = 20
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'caret1
        '
        Me.caret1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret1.Image = My.Resources.Resources.nocaret
        Me.caret1.Location = New System.Drawing.Point(22, 38)
        Me.caret1.Margin = New System.Windows.Forms.Padding(0)
        Me.caret1.Name = "caret1"
        Me.TableLayoutPanel1.SetRowSpan(Me.caret1, 2)
        Me.caret1.Size = New System.Drawing.Size(16, 182)
        Me.caret1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret1.TabIndex = 21
        Me.caret1.TabStop = False
        '
        'caret2
        '
        Me.caret2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret2.Image = My.Resources.Resources.nocaret
        Me.caret2.Location = New System.Drawing.Point(131, 38)
        Me.caret2.Margin = New System.Windows.Forms.Padding(0)
        Me.caret2.Name = "caret2"
        Me.TableLayoutPanel1.SetRowSpan(Me.caret2, 2)
        Me.caret2.Size = New System.Drawing.Size(16, 182)
        Me.caret2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret2.TabIndex = 22
        Me.caret2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.colon
        Me.PictureBox1.Location = New System.Drawing.Point(240, 38)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.TableLayoutPanel1.SetRowSpan(Me.PictureBox1, 2)
        Me.PictureBox1.Size = New System.Drawing.Size(30, 182)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'caret3
        '
        Me.caret3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret3.Image = My.Resources.Resources.nocaret
        Me.caret3.Location = New System.Drawing.Point(270, 38)
        Me.caret3.Margin = New System.Windows.Forms.Padding(0)
        Me.caret3.Name = "caret3"
        Me.TableLayoutPanel1.SetRowSpan(Me.caret3, 2)
        Me.caret3.Size = New System.Drawing.Size(16, 182)
        Me.caret3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret3.TabIndex = 24
        Me.caret3.TabStop = False
        '
        'caret4
        '
        Me.caret4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret4.Image = My.Resources.Resources.nocaret
        Me.caret4.Location = New System.Drawing.Point(379, 38)
        Me.caret4.Margin = New System.Windows.Forms.Padding(0)
        Me.caret4.Name = "caret4"
        Me.TableLayoutPanel1.SetRowSpan(Me.caret4, 2)
        Me.caret4.Size = New System.Drawing.Size(16, 182)
        Me.caret4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret4.TabIndex = 25
        Me.caret4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = My.Resources.Resources.colon
        Me.PictureBox2.Location = New System.Drawing.Point(488, 86)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 134)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'caret5
        '
        Me.caret5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret5.Image = My.Resources.Resources.nocaret
        Me.caret5.Location = New System.Drawing.Point(518, 86)
        Me.caret5.Margin = New System.Windows.Forms.Padding(0)
        Me.caret5.Name = "caret5"
        Me.caret5.Size = New System.Drawing.Size(12, 134)
        Me.caret5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret5.TabIndex = 27
        Me.caret5.TabStop = False
        '
        'caret6
        '
        Me.caret6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.caret6.Image = My.Resources.Resources.nocaret
        Me.caret6.Location = New System.Drawing.Point(600, 86)
        Me.caret6.Margin = New System.Windows.Forms.Padding(0)
        Me.caret6.Name = "caret6"
        Me.caret6.Size = New System.Drawing.Size(12, 134)
        Me.caret6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caret6.TabIndex = 28
        Me.caret6.TabStop = False
        '
        'digit1
        '
        Me.digit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit1.Image = My.Resources.Resources.zero
        Me.digit1.Location = New System.Drawing.Point(38, 38)
        Me.digit1.Margin = New System.Windows.Forms.Padding(0)
        Me.digit1.Name = "digit1"
        Me.TableLayoutPanel1.SetRowSpan(Me.digit1, 2)
        Me.digit1.Size = New System.Drawing.Size(93, 182)
        Me.digit1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit1.TabIndex = 29
        Me.digit1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit1, "Minutes: Click to edit the number.")
        '
        'digit2
        '
        Me.digit2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit2.Image = My.Resources.Resources.zero
        Me.digit2.Location = New System.Drawing.Point(147, 38)
        Me.digit2.Margin = New System.Windows.Forms.Padding(0)
        Me.digit2.Name = "digit2"
        Me.TableLayoutPanel1.SetRowSpan(Me.digit2, 2)
        Me.digit2.Size = New System.Drawing.Size(93, 182)
        Me.digit2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit2.TabIndex = 30
        Me.digit2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit2, "Minutes: Click to edit the number.")
        '
        'digit3
        '
        Me.digit3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit3.Image = My.Resources.Resources.zero
        Me.digit3.Location = New System.Drawing.Point(286, 38)
        Me.digit3.Margin = New System.Windows.Forms.Padding(0)
        Me.digit3.Name = "digit3"
        Me.TableLayoutPanel1.SetRowSpan(Me.digit3, 2)
        Me.digit3.Size = New System.Drawing.Size(93, 182)
        Me.digit3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit3.TabIndex = 31
        Me.digit3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit3, "Seconds: Click to edit the number.")
        '
        'digit4
        '
        Me.digit4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit4.Image = My.Resources.Resources.zero
        Me.digit4.Location = New System.Drawing.Point(395, 38)
        Me.digit4.Margin = New System.Windows.Forms.Padding(0)
        Me.digit4.Name = "digit4"
        Me.TableLayoutPanel1.SetRowSpan(Me.digit4, 2)
        Me.digit4.Size = New System.Drawing.Size(93, 182)
        Me.digit4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit4.TabIndex = 32
        Me.digit4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit4, "Seconds: Click to edit the number.")
        '
        'digit5
        '
        Me.digit5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit5.Image = My.Resources.Resources.zero
        Me.digit5.Location = New System.Drawing.Point(530, 86)
        Me.digit5.Margin = New System.Windows.Forms.Padding(0)
        Me.digit5.Name = "digit5"
        Me.digit5.Size = New System.Drawing.Size(70, 134)
        Me.digit5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit5.TabIndex = 33
        Me.digit5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit5, "Milliseconds: Click to edit the number.")
        '
        'digit6
        '
        Me.digit6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.digit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digit6.Image = My.Resources.Resources.zero
        Me.digit6.Location = New System.Drawing.Point(612, 86)
        Me.digit6.Margin = New System.Windows.Forms.Padding(0)
        Me.digit6.Name = "digit6"
        Me.digit6.Size = New System.Drawing.Size(70, 134)
        Me.digit6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.digit6.TabIndex = 34
        Me.digit6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.digit6, "Milliseconds: Click to edit the number.")
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TitleLabel.Location = New System.Drawing.Point(408, 7)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TableLayoutPanel3.SetRowSpan(Me.TitleLabel, 3)
        Me.TitleLabel.Size = New System.Drawing.Size(489, 89)
        Me.TitleLabel.TabIndex = 18
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.TitleLabel, "Click to edit the displayed title text. Eg. a group code or activity name.")
        '
        'splashTimer
        '
        Me.splashTimer.Interval = 3000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Options
        '
        Me.Options.BackgroundImage = My.Resources.Resources.OpMic
        Me.Options.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Options.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Options.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Options.FlatAppearance.BorderSize = 0
        Me.Options.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Options.Location = New System.Drawing.Point(10, 24)
        Me.Options.Margin = New System.Windows.Forms.Padding(0)
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(62, 62)
        Me.Options.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.Options, "Cycle through Sound Activated Timing, Stopwatch and Clock.")
        Me.Options.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.86444!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.35876!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.096275!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.680523!))
        Me.TableLayoutPanel2.ContextMenuStrip = Me.MainMenu
        Me.TableLayoutPanel2.Controls.Add(Me.addDisplay, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel7, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 34)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.43!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.22!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.57!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.78!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(953, 394)
        Me.TableLayoutPanel2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel2, "Right click for more options.")
        '
        'addDisplay
        '
        Me.addDisplay.BackColor = System.Drawing.Color.Transparent
        Me.addDisplay.BackgroundImage = My.Resources.Resources.arrow4
        Me.addDisplay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addDisplay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.addDisplay.FlatAppearance.BorderSize = 0
        Me.addDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addDisplay.Location = New System.Drawing.Point(897, 349)
        Me.addDisplay.Margin = New System.Windows.Forms.Padding(0)
        Me.addDisplay.Name = "addDisplay"
        Me.addDisplay.Size = New System.Drawing.Size(39, 29)
        Me.addDisplay.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.addDisplay, "Open Lesson Notes window.")
        Me.addDisplay.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 9
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 2)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.118409!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.988617!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.086859!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.988617!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.214055!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.326776!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.101336!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.156149!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.01918!))
        Me.TableLayoutPanel3.ContextMenuStrip = Me.MainMenu
        Me.TableLayoutPanel3.Controls.Add(Me.Options, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Cup, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Cstop, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Cdown, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.CReset, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TitleLabel, 8, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.327313!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.88735!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.84166!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.943678!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(897, 96)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.7!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.3!))
        Me.TableLayoutPanel4.ContextMenuStrip = Me.MainMenu
        Me.TableLayoutPanel4.Controls.Add(Me.MicSlider, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.VUSlider, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 96)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(170, 253)
        Me.TableLayoutPanel4.TabIndex = 22
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.64!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.88!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.76!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.35!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.37!))
        Me.TableLayoutPanel7.Controls.Add(Me.micLevelHolder, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.levelVolHolder, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 349)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.48!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel7.TabIndex = 23
        '
        'micLevelHolder
        '
        Me.micLevelHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.micLevelHolder.Location = New System.Drawing.Point(29, 0)
        Me.micLevelHolder.Margin = New System.Windows.Forms.Padding(0)
        Me.micLevelHolder.Name = "micLevelHolder"
        Me.micLevelHolder.Size = New System.Drawing.Size(26, 29)
        Me.micLevelHolder.TabIndex = 0
        '
        'levelVolHolder
        '
        Me.levelVolHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.levelVolHolder.Location = New System.Drawing.Point(74, 0)
        Me.levelVolHolder.Margin = New System.Windows.Forms.Padding(0)
        Me.levelVolHolder.Name = "levelVolHolder"
        Me.levelVolHolder.Size = New System.Drawing.Size(54, 29)
        Me.levelVolHolder.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(5, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(953, 428)
        Me.TableLayoutPanel5.TabIndex = 22
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.93982!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.020093!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.019992!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.020093!))
        Me.TableLayoutPanel6.Controls.Add(Me.DragPanel, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.minPanel, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.closePanel, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.maxPanel, 2, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(953, 34)
        Me.TableLayoutPanel6.TabIndex = 22
        '
        'DragPanel
        '
        Me.DragPanel.Controls.Add(Me.Panel1)
        Me.DragPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DragPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DragPanel.Location = New System.Drawing.Point(0, 0)
        Me.DragPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.DragPanel.Name = "DragPanel"
        Me.DragPanel.Size = New System.Drawing.Size(838, 34)
        Me.DragPanel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(32, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(40, 15)
        Me.Panel1.TabIndex = 0
        '
        'minPanel
        '
        Me.minPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.minPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.minPanel.Location = New System.Drawing.Point(838, 0)
        Me.minPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.minPanel.Name = "minPanel"
        Me.minPanel.Size = New System.Drawing.Size(38, 34)
        Me.minPanel.TabIndex = 1
        '
        'closePanel
        '
        Me.closePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.closePanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.closePanel.Location = New System.Drawing.Point(914, 0)
        Me.closePanel.Margin = New System.Windows.Forms.Padding(0)
        Me.closePanel.Name = "closePanel"
        Me.closePanel.Size = New System.Drawing.Size(39, 34)
        Me.closePanel.TabIndex = 2
        '
        'maxPanel
        '
        Me.maxPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.maxPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.maxPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.maxPanel.Location = New System.Drawing.Point(876, 0)
        Me.maxPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.maxPanel.Name = "maxPanel"
        Me.maxPanel.Size = New System.Drawing.Size(38, 34)
        Me.maxPanel.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(963, 433)
        Me.ContextMenuStrip = Me.MainMenu
        Me.ControlBox = False
        Me.Controls.Add(Me.VUKnob)
        Me.Controls.Add(Me.MicKnob)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(100, 75)
        Me.Name = "Form1"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Lesson Timer 3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MainMenu.ResumeLayout(False)
        Me.VUSlider.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caret6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digit6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.DragPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
