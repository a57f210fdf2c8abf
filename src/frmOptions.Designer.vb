<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ksTimeOut = New GALRARIX.Options.KeySelect
        Me.btnPrintForm = New System.Windows.Forms.Button
        Me.ksHorn = New GALRARIX.Options.KeySelect
        Me.ksClear = New GALRARIX.Options.KeySelect
        Me.ksStartStopPenaltyClock = New GALRARIX.Options.KeySelect
        Me.ksStartStopPeriodClock = New GALRARIX.Options.KeySelect
        Me.ksNoGoal = New GALRARIX.Options.KeySelect
        Me.ksVisitorScorePlus1 = New GALRARIX.Options.KeySelect
        Me.ksNewGame = New GALRARIX.Options.KeySelect
        Me.ksPeriodPlus1 = New GALRARIX.Options.KeySelect
        Me.ksHomeScorePlus1 = New GALRARIX.Options.KeySelect
        Me.btnResetKeys = New System.Windows.Forms.Button
        Me.ksBuzzer = New GALRARIX.Options.KeySelect
        Me.ksGameClockSwitch = New GALRARIX.Options.KeySelect
        Me.ksResetClock = New GALRARIX.Options.KeySelect
        Me.Label1 = New System.Windows.Forms.Label
        Me.ksStartStopAllClocks = New GALRARIX.Options.KeySelect
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.csFouls = New GALRARIX.Options.ColorSelect
        Me.csBorders = New GALRARIX.Options.ColorSelect
        Me.csPenaltyTime = New GALRARIX.Options.ColorSelect
        Me.csVisitorTeam = New GALRARIX.Options.ColorSelect
        Me.csHomeTeam = New GALRARIX.Options.ColorSelect
        Me.btnResetColors = New System.Windows.Forms.Button
        Me.csPeriodTime = New GALRARIX.Options.ColorSelect
        Me.csGoalLights = New GALRARIX.Options.ColorSelect
        Me.csText = New GALRARIX.Options.ColorSelect
        Me.csPenaltyLights = New GALRARIX.Options.ColorSelect
        Me.csScores = New GALRARIX.Options.ColorSelect
        Me.csPeriod = New GALRARIX.Options.ColorSelect
        Me.csNumberBackground = New GALRARIX.Options.ColorSelect
        Me.Label2 = New System.Windows.Forms.Label
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown
        Me.csSelectedElement = New GALRARIX.Options.ColorSelect
        Me.csFormBackground = New GALRARIX.Options.ColorSelect
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.psTeamLogoVisitor = New GALRARIX.Options.PictureSelect
        Me.psTeamLogoHome = New GALRARIX.Options.PictureSelect
        Me.tsTeamNameVisitor = New GALRARIX.Options.TextSelect
        Me.tsTeamNameHome = New GALRARIX.Options.TextSelect
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ssTimeoutTimeRemaining = New GALRARIX.Options.SoundSelect
        Me.ssStartOfTimeout = New GALRARIX.Options.SoundSelect
        Me.ssEndOfTimeout = New GALRARIX.Options.SoundSelect
        Me.ssHorn = New GALRARIX.Options.SoundSelect
        Me.ssEndOfPeriod = New GALRARIX.Options.SoundSelect
        Me.ssBuzzer = New GALRARIX.Options.SoundSelect
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.tsFouls = New GALRARIX.Options.TextSelect
        Me.tsExit = New GALRARIX.Options.TextSelect
        Me.tsNewGame = New GALRARIX.Options.TextSelect
        Me.tsOptions = New GALRARIX.Options.TextSelect
        Me.tsHelp = New GALRARIX.Options.TextSelect
        Me.tsSave = New GALRARIX.Options.TextSelect
        Me.tsDeleteSelected = New GALRARIX.Options.TextSelect
        Me.tsEditSelected = New GALRARIX.Options.TextSelect
        Me.tsNewPenalty = New GALRARIX.Options.TextSelect
        Me.tsTimeout = New GALRARIX.Options.TextSelect
        Me.tsResetClock = New GALRARIX.Options.TextSelect
        Me.tsStartStopAllClocks = New GALRARIX.Options.TextSelect
        Me.tsSet = New GALRARIX.Options.TextSelect
        Me.tsBuzzer = New GALRARIX.Options.TextSelect
        Me.tsHorn = New GALRARIX.Options.TextSelect
        Me.tsGameClock = New GALRARIX.Options.TextSelect
        Me.btnResetAllText = New System.Windows.Forms.Button
        Me.tsPenalty = New GALRARIX.Options.TextSelect
        Me.tsGoal = New GALRARIX.Options.TextSelect
        Me.tsPeriodHalf = New GALRARIX.Options.TextSelect
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.gbShowTeam = New System.Windows.Forms.GroupBox
        Me.rbShowTeamPictures = New System.Windows.Forms.RadioButton
        Me.rbShowTeamFouls = New System.Windows.Forms.RadioButton
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning = New System.Windows.Forms.CheckBox
        Me.chkSyncPenaltiesToPeriodClock = New System.Windows.Forms.CheckBox
        Me.tsPenaltyLength = New GALRARIX.Options.TimeSelect
        Me.tsTimeOutTimeRemaining = New GALRARIX.Options.TimeSelect
        Me.tsTimeOutLength = New GALRARIX.Options.TimeSelect
        Me.chkSaveWindowState = New System.Windows.Forms.CheckBox
        Me.dirClockDirection = New GALRARIX.Options.ClockDirectionSelect
        Me.psScoreboardLogo = New GALRARIX.Options.PictureSelect
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tsPeriodLength = New GALRARIX.Options.TimeSelect
        Me.chkShowControlScreen = New System.Windows.Forms.CheckBox
        Me.dsDigitType = New GALRARIX.Options.DigitTypeSelect
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.gbShowTeam.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 365)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ksTimeOut)
        Me.TabPage1.Controls.Add(Me.btnPrintForm)
        Me.TabPage1.Controls.Add(Me.ksHorn)
        Me.TabPage1.Controls.Add(Me.ksClear)
        Me.TabPage1.Controls.Add(Me.ksStartStopPenaltyClock)
        Me.TabPage1.Controls.Add(Me.ksStartStopPeriodClock)
        Me.TabPage1.Controls.Add(Me.ksNoGoal)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlus1)
        Me.TabPage1.Controls.Add(Me.ksNewGame)
        Me.TabPage1.Controls.Add(Me.ksPeriodPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlus1)
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.ksBuzzer)
        Me.TabPage1.Controls.Add(Me.ksGameClockSwitch)
        Me.TabPage1.Controls.Add(Me.ksResetClock)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ksStartStopAllClocks)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 339)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ksTimeOut
        '
        Me.ksTimeOut.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.ksTimeOut.BackColorActive = System.Drawing.Color.Yellow
        Me.ksTimeOut.BoxWidth = 100
        Me.ksTimeOut.KeyCode = System.Windows.Forms.Keys.None
        Me.ksTimeOut.KeyLabel = "Timeout:"
        Me.ksTimeOut.KeyName = "Timeout"
        Me.ksTimeOut.LabelWidth = 150
        Me.ksTimeOut.Location = New System.Drawing.Point(323, 148)
        Me.ksTimeOut.Name = "ksTimeOut"
        Me.ksTimeOut.Size = New System.Drawing.Size(250, 20)
        Me.ksTimeOut.TabIndex = 7
        '
        'btnPrintForm
        '
        Me.btnPrintForm.Location = New System.Drawing.Point(21, 299)
        Me.btnPrintForm.Name = "btnPrintForm"
        Me.btnPrintForm.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintForm.TabIndex = 13
        Me.btnPrintForm.Text = "Print Keys"
        Me.btnPrintForm.UseVisualStyleBackColor = True
        '
        'ksHorn
        '
        Me.ksHorn.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHorn.BackColor = System.Drawing.Color.Transparent
        Me.ksHorn.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHorn.BoxWidth = 100
        Me.ksHorn.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHorn.KeyLabel = "Horn sound:"
        Me.ksHorn.KeyName = "Horn Sound"
        Me.ksHorn.LabelWidth = 150
        Me.ksHorn.Location = New System.Drawing.Point(21, 148)
        Me.ksHorn.Name = "ksHorn"
        Me.ksHorn.Size = New System.Drawing.Size(250, 20)
        Me.ksHorn.TabIndex = 6
        '
        'ksClear
        '
        Me.ksClear.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksClear.BackColor = System.Drawing.Color.Transparent
        Me.ksClear.BackColorActive = System.Drawing.Color.Yellow
        Me.ksClear.BoxWidth = 100
        Me.ksClear.KeyCode = System.Windows.Forms.Keys.None
        Me.ksClear.KeyLabel = "Number clear:"
        Me.ksClear.KeyName = "Number Clear"
        Me.ksClear.LabelWidth = 150
        Me.ksClear.Location = New System.Drawing.Point(21, 263)
        Me.ksClear.Name = "ksClear"
        Me.ksClear.Size = New System.Drawing.Size(250, 20)
        Me.ksClear.TabIndex = 12
        '
        'ksStartStopPenaltyClock
        '
        Me.ksStartStopPenaltyClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopPenaltyClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopPenaltyClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopPenaltyClock.BoxWidth = 100
        Me.ksStartStopPenaltyClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopPenaltyClock.KeyLabel = "Start/stop penalty clock:"
        Me.ksStartStopPenaltyClock.KeyName = "Start/Stop Penalty Clock"
        Me.ksStartStopPenaltyClock.LabelWidth = 150
        Me.ksStartStopPenaltyClock.Location = New System.Drawing.Point(323, 49)
        Me.ksStartStopPenaltyClock.Name = "ksStartStopPenaltyClock"
        Me.ksStartStopPenaltyClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopPenaltyClock.TabIndex = 2
        '
        'ksStartStopPeriodClock
        '
        Me.ksStartStopPeriodClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopPeriodClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopPeriodClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopPeriodClock.BoxWidth = 100
        Me.ksStartStopPeriodClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopPeriodClock.KeyLabel = "Start/stop period clock:"
        Me.ksStartStopPeriodClock.KeyName = "Start/Stop Period Clock"
        Me.ksStartStopPeriodClock.LabelWidth = 150
        Me.ksStartStopPeriodClock.Location = New System.Drawing.Point(0, 323)
        Me.ksStartStopPeriodClock.Name = "ksStartStopPeriodClock"
        Me.ksStartStopPeriodClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopPeriodClock.TabIndex = 2
        Me.ksStartStopPeriodClock.Visible = False
        '
        'ksNoGoal
        '
        Me.ksNoGoal.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksNoGoal.BackColor = System.Drawing.Color.Transparent
        Me.ksNoGoal.BackColorActive = System.Drawing.Color.Yellow
        Me.ksNoGoal.BoxWidth = 100
        Me.ksNoGoal.KeyCode = System.Windows.Forms.Keys.None
        Me.ksNoGoal.KeyLabel = "No goal:"
        Me.ksNoGoal.KeyName = "No Goal"
        Me.ksNoGoal.LabelWidth = 150
        Me.ksNoGoal.Location = New System.Drawing.Point(256, 323)
        Me.ksNoGoal.Name = "ksNoGoal"
        Me.ksNoGoal.Size = New System.Drawing.Size(250, 20)
        Me.ksNoGoal.TabIndex = 13
        Me.ksNoGoal.Visible = False
        '
        'ksVisitorScorePlus1
        '
        Me.ksVisitorScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlus1.BoxWidth = 100
        Me.ksVisitorScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlus1.KeyLabel = "Visitor score +1:"
        Me.ksVisitorScorePlus1.KeyName = "Visitor Score +1"
        Me.ksVisitorScorePlus1.LabelWidth = 150
        Me.ksVisitorScorePlus1.Location = New System.Drawing.Point(323, 189)
        Me.ksVisitorScorePlus1.Name = "ksVisitorScorePlus1"
        Me.ksVisitorScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksVisitorScorePlus1.TabIndex = 9
        '
        'ksNewGame
        '
        Me.ksNewGame.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksNewGame.BackColor = System.Drawing.Color.Transparent
        Me.ksNewGame.BackColorActive = System.Drawing.Color.Yellow
        Me.ksNewGame.BoxWidth = 100
        Me.ksNewGame.KeyCode = System.Windows.Forms.Keys.None
        Me.ksNewGame.KeyLabel = "New game:"
        Me.ksNewGame.KeyName = "New Game"
        Me.ksNewGame.LabelWidth = 150
        Me.ksNewGame.Location = New System.Drawing.Point(323, 237)
        Me.ksNewGame.Name = "ksNewGame"
        Me.ksNewGame.Size = New System.Drawing.Size(250, 20)
        Me.ksNewGame.TabIndex = 11
        '
        'ksPeriodPlus1
        '
        Me.ksPeriodPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksPeriodPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksPeriodPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksPeriodPlus1.BoxWidth = 100
        Me.ksPeriodPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksPeriodPlus1.KeyLabel = "Period +1:"
        Me.ksPeriodPlus1.KeyName = "Period +1"
        Me.ksPeriodPlus1.LabelWidth = 150
        Me.ksPeriodPlus1.Location = New System.Drawing.Point(21, 237)
        Me.ksPeriodPlus1.Name = "ksPeriodPlus1"
        Me.ksPeriodPlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksPeriodPlus1.TabIndex = 10
        '
        'ksHomeScorePlus1
        '
        Me.ksHomeScorePlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlus1.BoxWidth = 100
        Me.ksHomeScorePlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlus1.KeyLabel = "Home score +1:"
        Me.ksHomeScorePlus1.KeyName = "Home Score +1"
        Me.ksHomeScorePlus1.LabelWidth = 150
        Me.ksHomeScorePlus1.Location = New System.Drawing.Point(21, 189)
        Me.ksHomeScorePlus1.Name = "ksHomeScorePlus1"
        Me.ksHomeScorePlus1.Size = New System.Drawing.Size(250, 20)
        Me.ksHomeScorePlus1.TabIndex = 8
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(478, 299)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 14
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'ksBuzzer
        '
        Me.ksBuzzer.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ksBuzzer.BackColorActive = System.Drawing.Color.Yellow
        Me.ksBuzzer.BoxWidth = 100
        Me.ksBuzzer.KeyCode = System.Windows.Forms.Keys.None
        Me.ksBuzzer.KeyLabel = "Buzzer sound:"
        Me.ksBuzzer.KeyName = "Buzzer Sound"
        Me.ksBuzzer.LabelWidth = 150
        Me.ksBuzzer.Location = New System.Drawing.Point(21, 122)
        Me.ksBuzzer.Name = "ksBuzzer"
        Me.ksBuzzer.Size = New System.Drawing.Size(250, 20)
        Me.ksBuzzer.TabIndex = 4
        '
        'ksGameClockSwitch
        '
        Me.ksGameClockSwitch.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksGameClockSwitch.BackColor = System.Drawing.Color.Transparent
        Me.ksGameClockSwitch.BackColorActive = System.Drawing.Color.Yellow
        Me.ksGameClockSwitch.BoxWidth = 100
        Me.ksGameClockSwitch.KeyCode = System.Windows.Forms.Keys.None
        Me.ksGameClockSwitch.KeyLabel = "Game / clock switch:"
        Me.ksGameClockSwitch.KeyName = "Gane / Clock Switch"
        Me.ksGameClockSwitch.LabelWidth = 150
        Me.ksGameClockSwitch.Location = New System.Drawing.Point(323, 122)
        Me.ksGameClockSwitch.Name = "ksGameClockSwitch"
        Me.ksGameClockSwitch.Size = New System.Drawing.Size(250, 20)
        Me.ksGameClockSwitch.TabIndex = 5
        '
        'ksResetClock
        '
        Me.ksResetClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetClock.BoxWidth = 100
        Me.ksResetClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetClock.KeyLabel = "Reset period clock:"
        Me.ksResetClock.KeyName = "Reset Period Clock"
        Me.ksResetClock.LabelWidth = 150
        Me.ksResetClock.Location = New System.Drawing.Point(21, 75)
        Me.ksResetClock.Name = "ksResetClock"
        Me.ksResetClock.Size = New System.Drawing.Size(250, 20)
        Me.ksResetClock.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click on current key to change."
        '
        'ksStartStopAllClocks
        '
        Me.ksStartStopAllClocks.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopAllClocks.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopAllClocks.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopAllClocks.BoxWidth = 100
        Me.ksStartStopAllClocks.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopAllClocks.KeyLabel = "Start/stop all clocks:"
        Me.ksStartStopAllClocks.KeyName = "Start/Stop All Clocks"
        Me.ksStartStopAllClocks.LabelWidth = 150
        Me.ksStartStopAllClocks.Location = New System.Drawing.Point(21, 49)
        Me.ksStartStopAllClocks.Name = "ksStartStopAllClocks"
        Me.ksStartStopAllClocks.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopAllClocks.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.csFouls)
        Me.TabPage2.Controls.Add(Me.csBorders)
        Me.TabPage2.Controls.Add(Me.csPenaltyTime)
        Me.TabPage2.Controls.Add(Me.csVisitorTeam)
        Me.TabPage2.Controls.Add(Me.csHomeTeam)
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.csPeriodTime)
        Me.TabPage2.Controls.Add(Me.csGoalLights)
        Me.TabPage2.Controls.Add(Me.csText)
        Me.TabPage2.Controls.Add(Me.csPenaltyLights)
        Me.TabPage2.Controls.Add(Me.csScores)
        Me.TabPage2.Controls.Add(Me.csPeriod)
        Me.TabPage2.Controls.Add(Me.csNumberBackground)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.udSelectedThickness)
        Me.TabPage2.Controls.Add(Me.csSelectedElement)
        Me.TabPage2.Controls.Add(Me.csFormBackground)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(606, 339)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'csFouls
        '
        Me.csFouls.BackColor = System.Drawing.Color.Transparent
        Me.csFouls.ChangeButtonText = "Change"
        Me.csFouls.ColorLabel = "Fouls:"
        Me.csFouls.Location = New System.Drawing.Point(45, 155)
        Me.csFouls.Name = "csFouls"
        Me.csFouls.SelectedColor = System.Drawing.Color.Empty
        Me.csFouls.Size = New System.Drawing.Size(86, 39)
        Me.csFouls.TabIndex = 8
        '
        'csBorders
        '
        Me.csBorders.BackColor = System.Drawing.Color.Transparent
        Me.csBorders.ChangeButtonText = "Change"
        Me.csBorders.ColorLabel = "Borders:"
        Me.csBorders.Location = New System.Drawing.Point(454, 91)
        Me.csBorders.Name = "csBorders"
        Me.csBorders.SelectedColor = System.Drawing.Color.Empty
        Me.csBorders.Size = New System.Drawing.Size(86, 39)
        Me.csBorders.TabIndex = 7
        '
        'csPenaltyTime
        '
        Me.csPenaltyTime.BackColor = System.Drawing.Color.Transparent
        Me.csPenaltyTime.ChangeButtonText = "Change"
        Me.csPenaltyTime.ColorLabel = "Penalty time:"
        Me.csPenaltyTime.Location = New System.Drawing.Point(326, 155)
        Me.csPenaltyTime.Name = "csPenaltyTime"
        Me.csPenaltyTime.SelectedColor = System.Drawing.Color.Empty
        Me.csPenaltyTime.Size = New System.Drawing.Size(86, 39)
        Me.csPenaltyTime.TabIndex = 10
        '
        'csVisitorTeam
        '
        Me.csVisitorTeam.BackColor = System.Drawing.Color.Transparent
        Me.csVisitorTeam.ChangeButtonText = "Change"
        Me.csVisitorTeam.ColorLabel = "Visitor team:"
        Me.csVisitorTeam.Location = New System.Drawing.Point(180, 91)
        Me.csVisitorTeam.Name = "csVisitorTeam"
        Me.csVisitorTeam.SelectedColor = System.Drawing.Color.Empty
        Me.csVisitorTeam.Size = New System.Drawing.Size(86, 39)
        Me.csVisitorTeam.TabIndex = 5
        '
        'csHomeTeam
        '
        Me.csHomeTeam.BackColor = System.Drawing.Color.Transparent
        Me.csHomeTeam.ChangeButtonText = "Change"
        Me.csHomeTeam.ColorLabel = "Home team:"
        Me.csHomeTeam.Location = New System.Drawing.Point(45, 91)
        Me.csHomeTeam.Name = "csHomeTeam"
        Me.csHomeTeam.SelectedColor = System.Drawing.Color.Empty
        Me.csHomeTeam.Size = New System.Drawing.Size(86, 39)
        Me.csHomeTeam.TabIndex = 4
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(478, 299)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 15
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'csPeriodTime
        '
        Me.csPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.csPeriodTime.ChangeButtonText = "Change"
        Me.csPeriodTime.ColorLabel = "Period time:"
        Me.csPeriodTime.Location = New System.Drawing.Point(180, 155)
        Me.csPeriodTime.Name = "csPeriodTime"
        Me.csPeriodTime.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriodTime.Size = New System.Drawing.Size(86, 39)
        Me.csPeriodTime.TabIndex = 9
        '
        'csGoalLights
        '
        Me.csGoalLights.BackColor = System.Drawing.Color.Transparent
        Me.csGoalLights.ChangeButtonText = "Change"
        Me.csGoalLights.ColorLabel = "Goal lights:"
        Me.csGoalLights.Location = New System.Drawing.Point(68, 313)
        Me.csGoalLights.Name = "csGoalLights"
        Me.csGoalLights.SelectedColor = System.Drawing.Color.Empty
        Me.csGoalLights.Size = New System.Drawing.Size(86, 39)
        Me.csGoalLights.TabIndex = 15
        Me.csGoalLights.Visible = False
        '
        'csText
        '
        Me.csText.BackColor = System.Drawing.Color.Transparent
        Me.csText.ChangeButtonText = "Change"
        Me.csText.ColorLabel = "Text:"
        Me.csText.Location = New System.Drawing.Point(326, 91)
        Me.csText.Name = "csText"
        Me.csText.SelectedColor = System.Drawing.Color.Empty
        Me.csText.Size = New System.Drawing.Size(86, 39)
        Me.csText.TabIndex = 6
        '
        'csPenaltyLights
        '
        Me.csPenaltyLights.BackColor = System.Drawing.Color.Transparent
        Me.csPenaltyLights.ChangeButtonText = "Change"
        Me.csPenaltyLights.ColorLabel = "Penalty lights:"
        Me.csPenaltyLights.Location = New System.Drawing.Point(454, 155)
        Me.csPenaltyLights.Name = "csPenaltyLights"
        Me.csPenaltyLights.SelectedColor = System.Drawing.Color.Empty
        Me.csPenaltyLights.Size = New System.Drawing.Size(87, 39)
        Me.csPenaltyLights.TabIndex = 11
        '
        'csScores
        '
        Me.csScores.BackColor = System.Drawing.Color.Transparent
        Me.csScores.ChangeButtonText = "Change"
        Me.csScores.ColorLabel = "Scores:"
        Me.csScores.Location = New System.Drawing.Point(326, 27)
        Me.csScores.Name = "csScores"
        Me.csScores.SelectedColor = System.Drawing.Color.Empty
        Me.csScores.Size = New System.Drawing.Size(86, 39)
        Me.csScores.TabIndex = 2
        '
        'csPeriod
        '
        Me.csPeriod.BackColor = System.Drawing.Color.Transparent
        Me.csPeriod.ChangeButtonText = "Change"
        Me.csPeriod.ColorLabel = "Period:"
        Me.csPeriod.Location = New System.Drawing.Point(454, 27)
        Me.csPeriod.Name = "csPeriod"
        Me.csPeriod.SelectedColor = System.Drawing.Color.Empty
        Me.csPeriod.Size = New System.Drawing.Size(86, 39)
        Me.csPeriod.TabIndex = 3
        '
        'csNumberBackground
        '
        Me.csNumberBackground.BackColor = System.Drawing.Color.Transparent
        Me.csNumberBackground.ChangeButtonText = "Change"
        Me.csNumberBackground.ColorLabel = "Number background:"
        Me.csNumberBackground.Location = New System.Drawing.Point(180, 27)
        Me.csNumberBackground.Name = "csNumberBackground"
        Me.csNumberBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csNumberBackground.Size = New System.Drawing.Size(125, 39)
        Me.csNumberBackground.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 271)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(107, 269)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 14
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(45, 219)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 12
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(45, 27)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.psTeamLogoVisitor)
        Me.TabPage3.Controls.Add(Me.psTeamLogoHome)
        Me.TabPage3.Controls.Add(Me.tsTeamNameVisitor)
        Me.TabPage3.Controls.Add(Me.tsTeamNameHome)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(606, 339)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Team Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'psTeamLogoVisitor
        '
        Me.psTeamLogoVisitor.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoVisitor.ChangeButtonText = "Change"
        Me.psTeamLogoVisitor.ClearButtonText = "Clear"
        Me.psTeamLogoVisitor.Location = New System.Drawing.Point(317, 86)
        Me.psTeamLogoVisitor.Name = "psTeamLogoVisitor"
        Me.psTeamLogoVisitor.Picture = Nothing
        Me.psTeamLogoVisitor.PictureLabel = "Picture:"
        Me.psTeamLogoVisitor.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoVisitor.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoVisitor.TabIndex = 3
        '
        'psTeamLogoHome
        '
        Me.psTeamLogoHome.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoHome.ChangeButtonText = "Change"
        Me.psTeamLogoHome.ClearButtonText = "Clear"
        Me.psTeamLogoHome.Location = New System.Drawing.Point(44, 86)
        Me.psTeamLogoHome.Name = "psTeamLogoHome"
        Me.psTeamLogoHome.Picture = Nothing
        Me.psTeamLogoHome.PictureLabel = "Picture:"
        Me.psTeamLogoHome.PictureSize = New System.Drawing.Size(125, 125)
        Me.psTeamLogoHome.Size = New System.Drawing.Size(188, 141)
        Me.psTeamLogoHome.TabIndex = 2
        '
        'tsTeamNameVisitor
        '
        Me.tsTeamNameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameVisitor.BoxWidth = 100
        Me.tsTeamNameVisitor.LabelWidth = 110
        Me.tsTeamNameVisitor.Location = New System.Drawing.Point(317, 60)
        Me.tsTeamNameVisitor.MaxLength = 25
        Me.tsTeamNameVisitor.Name = "tsTeamNameVisitor"
        Me.tsTeamNameVisitor.SelectionLength = 0
        Me.tsTeamNameVisitor.SelectionStart = 0
        Me.tsTeamNameVisitor.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameVisitor.TabIndex = 1
        Me.tsTeamNameVisitor.Text = Nothing
        Me.tsTeamNameVisitor.TextLabel = "Visitor team name:"
        '
        'tsTeamNameHome
        '
        Me.tsTeamNameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameHome.BoxWidth = 100
        Me.tsTeamNameHome.LabelWidth = 110
        Me.tsTeamNameHome.Location = New System.Drawing.Point(44, 60)
        Me.tsTeamNameHome.MaxLength = 25
        Me.tsTeamNameHome.Name = "tsTeamNameHome"
        Me.tsTeamNameHome.SelectionLength = 0
        Me.tsTeamNameHome.SelectionStart = 0
        Me.tsTeamNameHome.Size = New System.Drawing.Size(210, 20)
        Me.tsTeamNameHome.TabIndex = 0
        Me.tsTeamNameHome.Text = Nothing
        Me.tsTeamNameHome.TextLabel = "Home team name:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ssTimeoutTimeRemaining)
        Me.TabPage4.Controls.Add(Me.ssStartOfTimeout)
        Me.TabPage4.Controls.Add(Me.ssEndOfTimeout)
        Me.TabPage4.Controls.Add(Me.ssHorn)
        Me.TabPage4.Controls.Add(Me.ssEndOfPeriod)
        Me.TabPage4.Controls.Add(Me.ssBuzzer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(606, 339)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Sound Settings"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ssTimeoutTimeRemaining
        '
        Me.ssTimeoutTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.ssTimeoutTimeRemaining.ChangeButtonText = "Change"
        Me.ssTimeoutTimeRemaining.ClearButtonText = "Clear"
        Me.ssTimeoutTimeRemaining.DefaultButtonText = "Default"
        Me.ssTimeoutTimeRemaining.FileNameWidth = 100
        Me.ssTimeoutTimeRemaining.Location = New System.Drawing.Point(129, 227)
        Me.ssTimeoutTimeRemaining.Name = "ssTimeoutTimeRemaining"
        Me.ssTimeoutTimeRemaining.Size = New System.Drawing.Size(343, 39)
        Me.ssTimeoutTimeRemaining.Sound = Nothing
        Me.ssTimeoutTimeRemaining.SoundLabel = "Timeout Time Remaining:"
        Me.ssTimeoutTimeRemaining.TabIndex = 4
        '
        'ssStartOfTimeout
        '
        Me.ssStartOfTimeout.BackColor = System.Drawing.Color.Transparent
        Me.ssStartOfTimeout.ChangeButtonText = "Change"
        Me.ssStartOfTimeout.ClearButtonText = "Clear"
        Me.ssStartOfTimeout.DefaultButtonText = "Default"
        Me.ssStartOfTimeout.FileNameWidth = 100
        Me.ssStartOfTimeout.Location = New System.Drawing.Point(129, 173)
        Me.ssStartOfTimeout.Name = "ssStartOfTimeout"
        Me.ssStartOfTimeout.Size = New System.Drawing.Size(343, 39)
        Me.ssStartOfTimeout.Sound = Nothing
        Me.ssStartOfTimeout.SoundLabel = "Start of Timeout:"
        Me.ssStartOfTimeout.TabIndex = 3
        '
        'ssEndOfTimeout
        '
        Me.ssEndOfTimeout.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfTimeout.ChangeButtonText = "Change"
        Me.ssEndOfTimeout.ClearButtonText = "Clear"
        Me.ssEndOfTimeout.DefaultButtonText = "Default"
        Me.ssEndOfTimeout.FileNameWidth = 100
        Me.ssEndOfTimeout.Location = New System.Drawing.Point(129, 281)
        Me.ssEndOfTimeout.Name = "ssEndOfTimeout"
        Me.ssEndOfTimeout.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfTimeout.Sound = Nothing
        Me.ssEndOfTimeout.SoundLabel = "End of Timeout:"
        Me.ssEndOfTimeout.TabIndex = 5
        '
        'ssHorn
        '
        Me.ssHorn.BackColor = System.Drawing.Color.Transparent
        Me.ssHorn.ChangeButtonText = "Change"
        Me.ssHorn.ClearButtonText = "Clear"
        Me.ssHorn.DefaultButtonText = "Default"
        Me.ssHorn.FileNameWidth = 100
        Me.ssHorn.Location = New System.Drawing.Point(129, 65)
        Me.ssHorn.Name = "ssHorn"
        Me.ssHorn.Size = New System.Drawing.Size(343, 39)
        Me.ssHorn.Sound = Nothing
        Me.ssHorn.SoundLabel = "Horn:"
        Me.ssHorn.TabIndex = 1
        '
        'ssEndOfPeriod
        '
        Me.ssEndOfPeriod.BackColor = System.Drawing.Color.Transparent
        Me.ssEndOfPeriod.ChangeButtonText = "Change"
        Me.ssEndOfPeriod.ClearButtonText = "Clear"
        Me.ssEndOfPeriod.DefaultButtonText = "Default"
        Me.ssEndOfPeriod.FileNameWidth = 100
        Me.ssEndOfPeriod.Location = New System.Drawing.Point(129, 119)
        Me.ssEndOfPeriod.Name = "ssEndOfPeriod"
        Me.ssEndOfPeriod.Size = New System.Drawing.Size(343, 39)
        Me.ssEndOfPeriod.Sound = Nothing
        Me.ssEndOfPeriod.SoundLabel = "End of Period/Half:"
        Me.ssEndOfPeriod.TabIndex = 2
        '
        'ssBuzzer
        '
        Me.ssBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.ssBuzzer.ChangeButtonText = "Change"
        Me.ssBuzzer.ClearButtonText = "Clear"
        Me.ssBuzzer.DefaultButtonText = "Default"
        Me.ssBuzzer.FileNameWidth = 100
        Me.ssBuzzer.Location = New System.Drawing.Point(129, 11)
        Me.ssBuzzer.Name = "ssBuzzer"
        Me.ssBuzzer.Size = New System.Drawing.Size(343, 39)
        Me.ssBuzzer.Sound = Nothing
        Me.ssBuzzer.SoundLabel = "Buzzer:"
        Me.ssBuzzer.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.tsFouls)
        Me.TabPage6.Controls.Add(Me.tsExit)
        Me.TabPage6.Controls.Add(Me.tsNewGame)
        Me.TabPage6.Controls.Add(Me.tsOptions)
        Me.TabPage6.Controls.Add(Me.tsHelp)
        Me.TabPage6.Controls.Add(Me.tsSave)
        Me.TabPage6.Controls.Add(Me.tsDeleteSelected)
        Me.TabPage6.Controls.Add(Me.tsEditSelected)
        Me.TabPage6.Controls.Add(Me.tsNewPenalty)
        Me.TabPage6.Controls.Add(Me.tsTimeout)
        Me.TabPage6.Controls.Add(Me.tsResetClock)
        Me.TabPage6.Controls.Add(Me.tsStartStopAllClocks)
        Me.TabPage6.Controls.Add(Me.tsSet)
        Me.TabPage6.Controls.Add(Me.tsBuzzer)
        Me.TabPage6.Controls.Add(Me.tsHorn)
        Me.TabPage6.Controls.Add(Me.tsGameClock)
        Me.TabPage6.Controls.Add(Me.btnResetAllText)
        Me.TabPage6.Controls.Add(Me.tsPenalty)
        Me.TabPage6.Controls.Add(Me.tsGoal)
        Me.TabPage6.Controls.Add(Me.tsPeriodHalf)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(606, 339)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Text Settings"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'tsFouls
        '
        Me.tsFouls.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsFouls.BackColor = System.Drawing.Color.Transparent
        Me.tsFouls.BoxWidth = 125
        Me.tsFouls.LabelWidth = 135
        Me.tsFouls.Location = New System.Drawing.Point(23, 45)
        Me.tsFouls.MaxLength = 12
        Me.tsFouls.Name = "tsFouls"
        Me.tsFouls.SelectionLength = 0
        Me.tsFouls.SelectionStart = 0
        Me.tsFouls.Size = New System.Drawing.Size(260, 20)
        Me.tsFouls.TabIndex = 1
        Me.tsFouls.Text = Nothing
        Me.tsFouls.TextLabel = "Fouls:"
        '
        'tsExit
        '
        Me.tsExit.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsExit.BackColor = System.Drawing.Color.Transparent
        Me.tsExit.BoxWidth = 125
        Me.tsExit.LabelWidth = 135
        Me.tsExit.Location = New System.Drawing.Point(320, 252)
        Me.tsExit.MaxLength = 12
        Me.tsExit.Name = "tsExit"
        Me.tsExit.SelectionLength = 0
        Me.tsExit.SelectionStart = 0
        Me.tsExit.Size = New System.Drawing.Size(260, 20)
        Me.tsExit.TabIndex = 17
        Me.tsExit.Text = Nothing
        Me.tsExit.TextLabel = "Exit:"
        '
        'tsNewGame
        '
        Me.tsNewGame.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsNewGame.BackColor = System.Drawing.Color.Transparent
        Me.tsNewGame.BoxWidth = 125
        Me.tsNewGame.LabelWidth = 135
        Me.tsNewGame.Location = New System.Drawing.Point(320, 226)
        Me.tsNewGame.MaxLength = 12
        Me.tsNewGame.Name = "tsNewGame"
        Me.tsNewGame.SelectionLength = 0
        Me.tsNewGame.SelectionStart = 0
        Me.tsNewGame.Size = New System.Drawing.Size(260, 20)
        Me.tsNewGame.TabIndex = 16
        Me.tsNewGame.Text = Nothing
        Me.tsNewGame.TextLabel = "New Game:"
        '
        'tsOptions
        '
        Me.tsOptions.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsOptions.BoxWidth = 125
        Me.tsOptions.LabelWidth = 135
        Me.tsOptions.Location = New System.Drawing.Point(320, 200)
        Me.tsOptions.MaxLength = 12
        Me.tsOptions.Name = "tsOptions"
        Me.tsOptions.SelectionLength = 0
        Me.tsOptions.SelectionStart = 0
        Me.tsOptions.Size = New System.Drawing.Size(260, 20)
        Me.tsOptions.TabIndex = 15
        Me.tsOptions.Text = Nothing
        Me.tsOptions.TextLabel = "Options:"
        '
        'tsHelp
        '
        Me.tsHelp.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsHelp.BackColor = System.Drawing.Color.Transparent
        Me.tsHelp.BoxWidth = 125
        Me.tsHelp.LabelWidth = 135
        Me.tsHelp.Location = New System.Drawing.Point(320, 174)
        Me.tsHelp.MaxLength = 12
        Me.tsHelp.Name = "tsHelp"
        Me.tsHelp.SelectionLength = 0
        Me.tsHelp.SelectionStart = 0
        Me.tsHelp.Size = New System.Drawing.Size(260, 20)
        Me.tsHelp.TabIndex = 14
        Me.tsHelp.Text = Nothing
        Me.tsHelp.TextLabel = "Help:"
        '
        'tsSave
        '
        Me.tsSave.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsSave.BackColor = System.Drawing.Color.Transparent
        Me.tsSave.BoxWidth = 125
        Me.tsSave.LabelWidth = 135
        Me.tsSave.Location = New System.Drawing.Point(23, 278)
        Me.tsSave.MaxLength = 20
        Me.tsSave.Name = "tsSave"
        Me.tsSave.SelectionLength = 0
        Me.tsSave.SelectionStart = 0
        Me.tsSave.Size = New System.Drawing.Size(260, 20)
        Me.tsSave.TabIndex = 10
        Me.tsSave.Text = Nothing
        Me.tsSave.TextLabel = "Save:"
        '
        'tsDeleteSelected
        '
        Me.tsDeleteSelected.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsDeleteSelected.BackColor = System.Drawing.Color.Transparent
        Me.tsDeleteSelected.BoxWidth = 125
        Me.tsDeleteSelected.LabelWidth = 135
        Me.tsDeleteSelected.Location = New System.Drawing.Point(320, 148)
        Me.tsDeleteSelected.MaxLength = 20
        Me.tsDeleteSelected.Name = "tsDeleteSelected"
        Me.tsDeleteSelected.SelectionLength = 0
        Me.tsDeleteSelected.SelectionStart = 0
        Me.tsDeleteSelected.Size = New System.Drawing.Size(260, 20)
        Me.tsDeleteSelected.TabIndex = 13
        Me.tsDeleteSelected.Text = Nothing
        Me.tsDeleteSelected.TextLabel = "Delete Selected:"
        '
        'tsEditSelected
        '
        Me.tsEditSelected.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsEditSelected.BackColor = System.Drawing.Color.Transparent
        Me.tsEditSelected.BoxWidth = 125
        Me.tsEditSelected.LabelWidth = 135
        Me.tsEditSelected.Location = New System.Drawing.Point(320, 122)
        Me.tsEditSelected.MaxLength = 20
        Me.tsEditSelected.Name = "tsEditSelected"
        Me.tsEditSelected.SelectionLength = 0
        Me.tsEditSelected.SelectionStart = 0
        Me.tsEditSelected.Size = New System.Drawing.Size(260, 20)
        Me.tsEditSelected.TabIndex = 12
        Me.tsEditSelected.Text = Nothing
        Me.tsEditSelected.TextLabel = "Edit Selected:"
        '
        'tsNewPenalty
        '
        Me.tsNewPenalty.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsNewPenalty.BackColor = System.Drawing.Color.Transparent
        Me.tsNewPenalty.BoxWidth = 125
        Me.tsNewPenalty.LabelWidth = 135
        Me.tsNewPenalty.Location = New System.Drawing.Point(320, 96)
        Me.tsNewPenalty.MaxLength = 20
        Me.tsNewPenalty.Name = "tsNewPenalty"
        Me.tsNewPenalty.SelectionLength = 0
        Me.tsNewPenalty.SelectionStart = 0
        Me.tsNewPenalty.Size = New System.Drawing.Size(260, 20)
        Me.tsNewPenalty.TabIndex = 11
        Me.tsNewPenalty.Text = Nothing
        Me.tsNewPenalty.TextLabel = "New Penalty:"
        '
        'tsTimeout
        '
        Me.tsTimeout.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTimeout.BackColor = System.Drawing.Color.Transparent
        Me.tsTimeout.BoxWidth = 125
        Me.tsTimeout.LabelWidth = 135
        Me.tsTimeout.Location = New System.Drawing.Point(23, 174)
        Me.tsTimeout.MaxLength = 10
        Me.tsTimeout.Name = "tsTimeout"
        Me.tsTimeout.SelectionLength = 0
        Me.tsTimeout.SelectionStart = 0
        Me.tsTimeout.Size = New System.Drawing.Size(260, 20)
        Me.tsTimeout.TabIndex = 6
        Me.tsTimeout.Text = Nothing
        Me.tsTimeout.TextLabel = "Timeout:"
        '
        'tsResetClock
        '
        Me.tsResetClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsResetClock.BackColor = System.Drawing.Color.Transparent
        Me.tsResetClock.BoxWidth = 125
        Me.tsResetClock.LabelWidth = 135
        Me.tsResetClock.Location = New System.Drawing.Point(23, 122)
        Me.tsResetClock.MaxLength = 24
        Me.tsResetClock.Name = "tsResetClock"
        Me.tsResetClock.SelectionLength = 0
        Me.tsResetClock.SelectionStart = 0
        Me.tsResetClock.Size = New System.Drawing.Size(260, 20)
        Me.tsResetClock.TabIndex = 4
        Me.tsResetClock.Text = Nothing
        Me.tsResetClock.TextLabel = "Reset Clock:"
        '
        'tsStartStopAllClocks
        '
        Me.tsStartStopAllClocks.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsStartStopAllClocks.BackColor = System.Drawing.Color.Transparent
        Me.tsStartStopAllClocks.BoxWidth = 125
        Me.tsStartStopAllClocks.LabelWidth = 135
        Me.tsStartStopAllClocks.Location = New System.Drawing.Point(23, 96)
        Me.tsStartStopAllClocks.MaxLength = 24
        Me.tsStartStopAllClocks.Name = "tsStartStopAllClocks"
        Me.tsStartStopAllClocks.SelectionLength = 0
        Me.tsStartStopAllClocks.SelectionStart = 0
        Me.tsStartStopAllClocks.Size = New System.Drawing.Size(260, 20)
        Me.tsStartStopAllClocks.TabIndex = 3
        Me.tsStartStopAllClocks.Text = Nothing
        Me.tsStartStopAllClocks.TextLabel = "Start/Stop All Clocks:"
        '
        'tsSet
        '
        Me.tsSet.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsSet.BackColor = System.Drawing.Color.Transparent
        Me.tsSet.BoxWidth = 125
        Me.tsSet.LabelWidth = 135
        Me.tsSet.Location = New System.Drawing.Point(23, 252)
        Me.tsSet.MaxLength = 5
        Me.tsSet.Name = "tsSet"
        Me.tsSet.SelectionLength = 0
        Me.tsSet.SelectionStart = 0
        Me.tsSet.Size = New System.Drawing.Size(260, 20)
        Me.tsSet.TabIndex = 9
        Me.tsSet.Text = Nothing
        Me.tsSet.TextLabel = "Set:"
        '
        'tsBuzzer
        '
        Me.tsBuzzer.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.tsBuzzer.BoxWidth = 125
        Me.tsBuzzer.LabelWidth = 135
        Me.tsBuzzer.Location = New System.Drawing.Point(23, 200)
        Me.tsBuzzer.MaxLength = 10
        Me.tsBuzzer.Name = "tsBuzzer"
        Me.tsBuzzer.SelectionLength = 0
        Me.tsBuzzer.SelectionStart = 0
        Me.tsBuzzer.Size = New System.Drawing.Size(260, 20)
        Me.tsBuzzer.TabIndex = 7
        Me.tsBuzzer.Text = Nothing
        Me.tsBuzzer.TextLabel = "Buzzer:"
        '
        'tsHorn
        '
        Me.tsHorn.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsHorn.BackColor = System.Drawing.Color.Transparent
        Me.tsHorn.BoxWidth = 125
        Me.tsHorn.LabelWidth = 135
        Me.tsHorn.Location = New System.Drawing.Point(23, 226)
        Me.tsHorn.MaxLength = 10
        Me.tsHorn.Name = "tsHorn"
        Me.tsHorn.SelectionLength = 0
        Me.tsHorn.SelectionStart = 0
        Me.tsHorn.Size = New System.Drawing.Size(260, 20)
        Me.tsHorn.TabIndex = 8
        Me.tsHorn.Text = Nothing
        Me.tsHorn.TextLabel = "Horn:"
        '
        'tsGameClock
        '
        Me.tsGameClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsGameClock.BackColor = System.Drawing.Color.Transparent
        Me.tsGameClock.BoxWidth = 125
        Me.tsGameClock.LabelWidth = 135
        Me.tsGameClock.Location = New System.Drawing.Point(23, 148)
        Me.tsGameClock.MaxLength = 24
        Me.tsGameClock.Name = "tsGameClock"
        Me.tsGameClock.SelectionLength = 0
        Me.tsGameClock.SelectionStart = 0
        Me.tsGameClock.Size = New System.Drawing.Size(260, 20)
        Me.tsGameClock.TabIndex = 5
        Me.tsGameClock.Text = Nothing
        Me.tsGameClock.TextLabel = "Game / Clock:"
        '
        'btnResetAllText
        '
        Me.btnResetAllText.Location = New System.Drawing.Point(485, 303)
        Me.btnResetAllText.Name = "btnResetAllText"
        Me.btnResetAllText.Size = New System.Drawing.Size(95, 23)
        Me.btnResetAllText.TabIndex = 18
        Me.btnResetAllText.Text = "Reset All Text"
        Me.btnResetAllText.UseVisualStyleBackColor = True
        '
        'tsPenalty
        '
        Me.tsPenalty.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPenalty.BackColor = System.Drawing.Color.Transparent
        Me.tsPenalty.BoxWidth = 125
        Me.tsPenalty.LabelWidth = 135
        Me.tsPenalty.Location = New System.Drawing.Point(23, 19)
        Me.tsPenalty.MaxLength = 15
        Me.tsPenalty.Name = "tsPenalty"
        Me.tsPenalty.SelectionLength = 0
        Me.tsPenalty.SelectionStart = 0
        Me.tsPenalty.Size = New System.Drawing.Size(260, 20)
        Me.tsPenalty.TabIndex = 0
        Me.tsPenalty.Text = Nothing
        Me.tsPenalty.TextLabel = "Penalty:"
        '
        'tsGoal
        '
        Me.tsGoal.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsGoal.BackColor = System.Drawing.Color.Transparent
        Me.tsGoal.BoxWidth = 125
        Me.tsGoal.LabelWidth = 100
        Me.tsGoal.Location = New System.Drawing.Point(3, 323)
        Me.tsGoal.MaxLength = 10
        Me.tsGoal.Name = "tsGoal"
        Me.tsGoal.SelectionLength = 0
        Me.tsGoal.SelectionStart = 0
        Me.tsGoal.Size = New System.Drawing.Size(225, 20)
        Me.tsGoal.TabIndex = 0
        Me.tsGoal.Text = Nothing
        Me.tsGoal.TextLabel = "Goal:"
        Me.tsGoal.Visible = False
        '
        'tsPeriodHalf
        '
        Me.tsPeriodHalf.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodHalf.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodHalf.BoxWidth = 125
        Me.tsPeriodHalf.LabelWidth = 135
        Me.tsPeriodHalf.Location = New System.Drawing.Point(320, 19)
        Me.tsPeriodHalf.MaxLength = 20
        Me.tsPeriodHalf.Name = "tsPeriodHalf"
        Me.tsPeriodHalf.SelectionLength = 0
        Me.tsPeriodHalf.SelectionStart = 0
        Me.tsPeriodHalf.Size = New System.Drawing.Size(260, 20)
        Me.tsPeriodHalf.TabIndex = 2
        Me.tsPeriodHalf.Text = Nothing
        Me.tsPeriodHalf.TextLabel = "Period / Half:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gbShowTeam)
        Me.TabPage5.Controls.Add(Me.chkAutoStartPenaltiesWhenPeriodClockRunning)
        Me.TabPage5.Controls.Add(Me.chkSyncPenaltiesToPeriodClock)
        Me.TabPage5.Controls.Add(Me.tsPenaltyLength)
        Me.TabPage5.Controls.Add(Me.tsTimeOutTimeRemaining)
        Me.TabPage5.Controls.Add(Me.tsTimeOutLength)
        Me.TabPage5.Controls.Add(Me.chkSaveWindowState)
        Me.TabPage5.Controls.Add(Me.dirClockDirection)
        Me.TabPage5.Controls.Add(Me.psScoreboardLogo)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.tsPeriodLength)
        Me.TabPage5.Controls.Add(Me.chkShowControlScreen)
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(606, 339)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gbShowTeam
        '
        Me.gbShowTeam.Controls.Add(Me.rbShowTeamPictures)
        Me.gbShowTeam.Controls.Add(Me.rbShowTeamFouls)
        Me.gbShowTeam.Location = New System.Drawing.Point(418, 112)
        Me.gbShowTeam.Name = "gbShowTeam"
        Me.gbShowTeam.Size = New System.Drawing.Size(104, 69)
        Me.gbShowTeam.TabIndex = 12
        Me.gbShowTeam.TabStop = False
        Me.gbShowTeam.Text = "Show Team:"
        '
        'rbShowTeamPictures
        '
        Me.rbShowTeamPictures.AutoSize = True
        Me.rbShowTeamPictures.Location = New System.Drawing.Point(9, 42)
        Me.rbShowTeamPictures.Name = "rbShowTeamPictures"
        Me.rbShowTeamPictures.Size = New System.Drawing.Size(63, 17)
        Me.rbShowTeamPictures.TabIndex = 1
        Me.rbShowTeamPictures.TabStop = True
        Me.rbShowTeamPictures.Text = "Pictures"
        Me.rbShowTeamPictures.UseVisualStyleBackColor = True
        '
        'rbShowTeamFouls
        '
        Me.rbShowTeamFouls.AutoSize = True
        Me.rbShowTeamFouls.Location = New System.Drawing.Point(9, 19)
        Me.rbShowTeamFouls.Name = "rbShowTeamFouls"
        Me.rbShowTeamFouls.Size = New System.Drawing.Size(50, 17)
        Me.rbShowTeamFouls.TabIndex = 0
        Me.rbShowTeamFouls.TabStop = True
        Me.rbShowTeamFouls.Text = "Fouls"
        Me.rbShowTeamFouls.UseVisualStyleBackColor = True
        '
        'chkAutoStartPenaltiesWhenPeriodClockRunning
        '
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.AutoSize = True
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.Location = New System.Drawing.Point(27, 279)
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.Name = "chkAutoStartPenaltiesWhenPeriodClockRunning"
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.Size = New System.Drawing.Size(312, 17)
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.TabIndex = 10
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.Text = "Automatically start penalties when the period clock is running"
        Me.chkAutoStartPenaltiesWhenPeriodClockRunning.UseVisualStyleBackColor = True
        '
        'chkSyncPenaltiesToPeriodClock
        '
        Me.chkSyncPenaltiesToPeriodClock.AutoSize = True
        Me.chkSyncPenaltiesToPeriodClock.Location = New System.Drawing.Point(27, 256)
        Me.chkSyncPenaltiesToPeriodClock.Name = "chkSyncPenaltiesToPeriodClock"
        Me.chkSyncPenaltiesToPeriodClock.Size = New System.Drawing.Size(168, 17)
        Me.chkSyncPenaltiesToPeriodClock.TabIndex = 9
        Me.chkSyncPenaltiesToPeriodClock.Text = "Sync penalties to period clock"
        Me.chkSyncPenaltiesToPeriodClock.UseVisualStyleBackColor = True
        '
        'tsPenaltyLength
        '
        Me.tsPenaltyLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPenaltyLength.BackColor = System.Drawing.Color.Transparent
        Me.tsPenaltyLength.BoxWidthHours = CType(40, Long)
        Me.tsPenaltyLength.BoxWidthMinutes = CType(40, Long)
        Me.tsPenaltyLength.BoxWidthSeconds = CType(40, Long)
        Me.tsPenaltyLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsPenaltyLength.LabelWidth = CType(230, Long)
        Me.tsPenaltyLength.Location = New System.Drawing.Point(27, 114)
        Me.tsPenaltyLength.MaxHours = CType(0, Long)
        Me.tsPenaltyLength.MaxMinutes = CType(9, Long)
        Me.tsPenaltyLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsPenaltyLength.Name = "tsPenaltyLength"
        Me.tsPenaltyLength.SecondsDecimals = 0
        Me.tsPenaltyLength.Size = New System.Drawing.Size(320, 20)
        Me.tsPenaltyLength.TabIndex = 5
        Me.tsPenaltyLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPenaltyLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPenaltyLength.TimeLabel = "Penalty length:"
        '
        'tsTimeOutTimeRemaining
        '
        Me.tsTimeOutTimeRemaining.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTimeOutTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.tsTimeOutTimeRemaining.BoxWidthHours = CType(40, Long)
        Me.tsTimeOutTimeRemaining.BoxWidthMinutes = CType(40, Long)
        Me.tsTimeOutTimeRemaining.BoxWidthSeconds = CType(40, Long)
        Me.tsTimeOutTimeRemaining.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsTimeOutTimeRemaining.LabelWidth = CType(230, Long)
        Me.tsTimeOutTimeRemaining.Location = New System.Drawing.Point(27, 88)
        Me.tsTimeOutTimeRemaining.MaxHours = CType(0, Long)
        Me.tsTimeOutTimeRemaining.MaxMinutes = CType(99, Long)
        Me.tsTimeOutTimeRemaining.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsTimeOutTimeRemaining.Name = "tsTimeOutTimeRemaining"
        Me.tsTimeOutTimeRemaining.SecondsDecimals = 0
        Me.tsTimeOutTimeRemaining.Size = New System.Drawing.Size(320, 20)
        Me.tsTimeOutTimeRemaining.TabIndex = 4
        Me.tsTimeOutTimeRemaining.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsTimeOutTimeRemaining.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTimeOutTimeRemaining.TimeLabel = "Timeout time remaining to play sound:"
        '
        'tsTimeOutLength
        '
        Me.tsTimeOutLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTimeOutLength.BackColor = System.Drawing.Color.Transparent
        Me.tsTimeOutLength.BoxWidthHours = CType(40, Long)
        Me.tsTimeOutLength.BoxWidthMinutes = CType(40, Long)
        Me.tsTimeOutLength.BoxWidthSeconds = CType(40, Long)
        Me.tsTimeOutLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsTimeOutLength.LabelWidth = CType(230, Long)
        Me.tsTimeOutLength.Location = New System.Drawing.Point(27, 62)
        Me.tsTimeOutLength.MaxHours = CType(0, Long)
        Me.tsTimeOutLength.MaxMinutes = CType(99, Long)
        Me.tsTimeOutLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsTimeOutLength.Name = "tsTimeOutLength"
        Me.tsTimeOutLength.SecondsDecimals = 0
        Me.tsTimeOutLength.Size = New System.Drawing.Size(320, 20)
        Me.tsTimeOutLength.TabIndex = 3
        Me.tsTimeOutLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsTimeOutLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTimeOutLength.TimeLabel = "Timeout length:"
        '
        'chkSaveWindowState
        '
        Me.chkSaveWindowState.AutoSize = True
        Me.chkSaveWindowState.Location = New System.Drawing.Point(27, 233)
        Me.chkSaveWindowState.Name = "chkSaveWindowState"
        Me.chkSaveWindowState.Size = New System.Drawing.Size(188, 17)
        Me.chkSaveWindowState.TabIndex = 8
        Me.chkSaveWindowState.Text = "Save size and position of windows"
        Me.chkSaveWindowState.UseVisualStyleBackColor = True
        '
        'dirClockDirection
        '
        Me.dirClockDirection.BackColor = System.Drawing.Color.Transparent
        Me.dirClockDirection.BoxWidth = 70
        Me.dirClockDirection.ClockDirectionLabel = "Clock direction:"
        Me.dirClockDirection.ClockDirectionSetting = GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Down
        Me.dirClockDirection.LabelWidth = 100
        Me.dirClockDirection.Location = New System.Drawing.Point(27, 160)
        Me.dirClockDirection.Name = "dirClockDirection"
        Me.dirClockDirection.Size = New System.Drawing.Size(170, 21)
        Me.dirClockDirection.TabIndex = 6
        '
        'psScoreboardLogo
        '
        Me.psScoreboardLogo.BackColor = System.Drawing.Color.Transparent
        Me.psScoreboardLogo.ChangeButtonText = "Change"
        Me.psScoreboardLogo.ClearButtonText = "Clear"
        Me.psScoreboardLogo.Location = New System.Drawing.Point(454, 289)
        Me.psScoreboardLogo.Name = "psScoreboardLogo"
        Me.psScoreboardLogo.Picture = Nothing
        Me.psScoreboardLogo.PictureLabel = "Scoreboard logo:"
        Me.psScoreboardLogo.PictureSize = New System.Drawing.Size(120, 120)
        Me.psScoreboardLogo.Size = New System.Drawing.Size(183, 136)
        Me.psScoreboardLogo.TabIndex = 13
        Me.psScoreboardLogo.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(302, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Seconds"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(251, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Minutes"
        '
        'tsPeriodLength
        '
        Me.tsPeriodLength.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodLength.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodLength.BoxWidthHours = CType(40, Long)
        Me.tsPeriodLength.BoxWidthMinutes = CType(40, Long)
        Me.tsPeriodLength.BoxWidthSeconds = CType(40, Long)
        Me.tsPeriodLength.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsPeriodLength.LabelWidth = CType(230, Long)
        Me.tsPeriodLength.Location = New System.Drawing.Point(27, 36)
        Me.tsPeriodLength.MaxHours = CType(0, Long)
        Me.tsPeriodLength.MaxMinutes = CType(99, Long)
        Me.tsPeriodLength.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsPeriodLength.Name = "tsPeriodLength"
        Me.tsPeriodLength.SecondsDecimals = 0
        Me.tsPeriodLength.Size = New System.Drawing.Size(320, 20)
        Me.tsPeriodLength.TabIndex = 2
        Me.tsPeriodLength.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodLength.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodLength.TimeLabel = "Period length:"
        '
        'chkShowControlScreen
        '
        Me.chkShowControlScreen.AutoSize = True
        Me.chkShowControlScreen.Location = New System.Drawing.Point(27, 210)
        Me.chkShowControlScreen.Name = "chkShowControlScreen"
        Me.chkShowControlScreen.Size = New System.Drawing.Size(123, 17)
        Me.chkShowControlScreen.TabIndex = 7
        Me.chkShowControlScreen.Text = "Show control screen"
        Me.chkShowControlScreen.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = 120
        Me.dsDigitType.DigitSize = 45
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(418, 20)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 11
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(470, 390)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(551, 390)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 425)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - Handball Scoreboard Pro"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.gbShowTeam.ResumeLayout(False)
        Me.gbShowTeam.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ksStartStopAllClocks As GALRARIX.Options.KeySelect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ksBuzzer As GALRARIX.Options.KeySelect
    Friend WithEvents ksGameClockSwitch As GALRARIX.Options.KeySelect
    Friend WithEvents ksResetClock As GALRARIX.Options.KeySelect
    Friend WithEvents ksVisitorScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksNewGame As GALRARIX.Options.KeySelect
    Friend WithEvents ksPeriodPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeScorePlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents csPeriodTime As GALRARIX.Options.ColorSelect
    Friend WithEvents csGoalLights As GALRARIX.Options.ColorSelect
    Friend WithEvents csText As GALRARIX.Options.ColorSelect
    Friend WithEvents csPenaltyLights As GALRARIX.Options.ColorSelect
    Friend WithEvents csScores As GALRARIX.Options.ColorSelect
    Friend WithEvents csPeriod As GALRARIX.Options.ColorSelect
    Friend WithEvents csNumberBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As GALRARIX.Options.ColorSelect
    Friend WithEvents csFormBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents tsTeamNameVisitor As GALRARIX.Options.TextSelect
    Friend WithEvents tsTeamNameHome As GALRARIX.Options.TextSelect
    Friend WithEvents tsPeriodHalf As GALRARIX.Options.TextSelect
    Friend WithEvents ssEndOfPeriod As GALRARIX.Options.SoundSelect
    Friend WithEvents ssBuzzer As GALRARIX.Options.SoundSelect
    Friend WithEvents chkShowControlScreen As System.Windows.Forms.CheckBox
    Friend WithEvents dsDigitType As GALRARIX.Options.DigitTypeSelect
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tsPeriodLength As GALRARIX.Options.TimeSelect
    Friend WithEvents ksNoGoal As GALRARIX.Options.KeySelect
    Friend WithEvents ksStartStopPeriodClock As GALRARIX.Options.KeySelect
    Friend WithEvents ksStartStopPenaltyClock As GALRARIX.Options.KeySelect
    Friend WithEvents ksClear As GALRARIX.Options.KeySelect
    Friend WithEvents psScoreboardLogo As GALRARIX.Options.PictureSelect
    Friend WithEvents ksHorn As GALRARIX.Options.KeySelect
    Friend WithEvents ssHorn As GALRARIX.Options.SoundSelect
    Friend WithEvents csHomeTeam As GALRARIX.Options.ColorSelect
    Friend WithEvents csVisitorTeam As GALRARIX.Options.ColorSelect
    Friend WithEvents csPenaltyTime As GALRARIX.Options.ColorSelect
    Friend WithEvents dirClockDirection As GALRARIX.Options.ClockDirectionSelect
    Friend WithEvents btnPrintForm As System.Windows.Forms.Button
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkSaveWindowState As System.Windows.Forms.CheckBox
    Friend WithEvents tsTimeOutLength As GALRARIX.Options.TimeSelect
    Friend WithEvents ksTimeOut As GALRARIX.Options.KeySelect
    Friend WithEvents ssEndOfTimeout As GALRARIX.Options.SoundSelect
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents tsPenalty As GALRARIX.Options.TextSelect
    Friend WithEvents tsGoal As GALRARIX.Options.TextSelect
    Friend WithEvents btnResetAllText As System.Windows.Forms.Button
    Friend WithEvents ssStartOfTimeout As GALRARIX.Options.SoundSelect
    Friend WithEvents ssTimeoutTimeRemaining As GALRARIX.Options.SoundSelect
    Friend WithEvents tsTimeOutTimeRemaining As GALRARIX.Options.TimeSelect
    Friend WithEvents tsPenaltyLength As GALRARIX.Options.TimeSelect
    Friend WithEvents tsExit As GALRARIX.Options.TextSelect
    Friend WithEvents tsNewGame As GALRARIX.Options.TextSelect
    Friend WithEvents tsOptions As GALRARIX.Options.TextSelect
    Friend WithEvents tsHelp As GALRARIX.Options.TextSelect
    Friend WithEvents tsSave As GALRARIX.Options.TextSelect
    Friend WithEvents tsDeleteSelected As GALRARIX.Options.TextSelect
    Friend WithEvents tsEditSelected As GALRARIX.Options.TextSelect
    Friend WithEvents tsNewPenalty As GALRARIX.Options.TextSelect
    Friend WithEvents tsTimeout As GALRARIX.Options.TextSelect
    Friend WithEvents tsResetClock As GALRARIX.Options.TextSelect
    Friend WithEvents tsStartStopAllClocks As GALRARIX.Options.TextSelect
    Friend WithEvents tsSet As GALRARIX.Options.TextSelect
    Friend WithEvents tsBuzzer As GALRARIX.Options.TextSelect
    Friend WithEvents tsHorn As GALRARIX.Options.TextSelect
    Friend WithEvents tsGameClock As GALRARIX.Options.TextSelect
    Friend WithEvents chkSyncPenaltiesToPeriodClock As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoStartPenaltiesWhenPeriodClockRunning As System.Windows.Forms.CheckBox
    Friend WithEvents csBorders As GALRARIX.Options.ColorSelect
    Friend WithEvents csFouls As GALRARIX.Options.ColorSelect
    Friend WithEvents tsFouls As GALRARIX.Options.TextSelect
    Friend WithEvents psTeamLogoVisitor As GALRARIX.Options.PictureSelect
    Friend WithEvents psTeamLogoHome As GALRARIX.Options.PictureSelect
    Friend WithEvents gbShowTeam As System.Windows.Forms.GroupBox
    Friend WithEvents rbShowTeamPictures As System.Windows.Forms.RadioButton
    Friend WithEvents rbShowTeamFouls As System.Windows.Forms.RadioButton
End Class
