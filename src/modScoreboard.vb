''' <summary>
''' Sets up and starts the scoreboard program. Main turns on visual styles, fills the shared option
''' store with every default, loads the values saved in the registry under the program name over
''' them, and then runs the scoreboard form. Check box and radio button options are kept as text
''' that holds CheckState numbers, and OptionChecked turns that text back into a Boolean. The store
''' must have its defaults before loading, so that the saved values are applied on top of them.
''' </summary>
Module modScoreboard

    'Global definitions
    '------------------
    Friend Const cAppName As String = "Handball Scoreboard Pro"

    'Global variables
    '----------------
    ''' <summary>
    ''' The program's options. Main gives them their defaults and then loads what frmOptions saved
    ''' under cAppName.
    ''' </summary>
    Friend SBOptions As New GALRARIX.Options.OptionStore
    Friend MyReg As New GALRARIX.Registration.RegMain

    Friend Sub Main()

        Application.EnableVisualStyles()

        ' Defaults come first and the registry load second, so the saved settings override the
        ' defaults rather than being overwritten by them.
        SetDefaultOptions(SBOptions)
        SBOptions.LoadFromRegistry(cAppName)

        ' This blocks until the scoreboard form closes; frmScoreboard is the form's default
        ' instance.
        Application.Run(frmScoreboard)

    End Sub

    ''' <summary>
    ''' True when the option "Save size and position of windows" is checked.
    ''' </summary>
    Friend Function SaveWindowState() As Boolean
        Return OptionChecked("SaveWindowState")
    End Function

    ''' <summary>
    ''' True when the check box option of that name holds Checked.
    ''' </summary>
    Friend Function OptionChecked(ByVal sName As String) As Boolean
        ' Val gives 0 for text that is not a number, such as an empty string, and Checked is 1. So
        ' "1" returns True, while "0", "" and "2" (Indeterminate) all return False.
        Return Val(SBOptions.Text(sName)) = CheckState.Checked
    End Function

    ''' <summary>
    ''' Every option that frmOptions and the scoreboard read. Colours and texts are the values of
    ''' the control screen's designer.
    ''' </summary>
    Friend Sub SetDefaultOptions(ByVal Store As GALRARIX.Options.OptionStore)

        ' The same orange is used for the scores, the penalty lights and the selection highlight.
        Dim oOrange As Color = Color.FromArgb(255, 128, 0)

        With Store
            'Keys
            .KeyDefault("StartStopAllClocks") = Keys.Space
            .KeyDefault("StartStopPenaltyClock") = Keys.S
            .KeyDefault("ResetClock") = Keys.R
            .KeyDefault("GameClockSwitch") = Keys.G
            .KeyDefault("Buzzer") = Keys.B
            .KeyDefault("Horn") = Keys.H
            .KeyDefault("HomeScorePlus1") = Keys.A
            .KeyDefault("VisitorScorePlus1") = Keys.L
            .KeyDefault("PeriodPlus1") = Keys.P
            .KeyDefault("NewGame") = Keys.N
            .KeyDefault("Clear") = Keys.C
            .KeyDefault("TimeOut") = Keys.T
            .KeyDefault("StartStopPeriodClock") = Keys.Enter
            .KeyDefault("NoGoal") = Keys.Escape

            'Colors
            .ColorDefault("FormBackground") = Color.FromArgb(64, 64, 64)
            .ColorDefault("NumberBackground") = Color.Black
            .ColorDefault("Period") = Color.FromArgb(0, 192, 0)
            .ColorDefault("Scores") = oOrange
            .ColorDefault("Fouls") = Color.Yellow
            .ColorDefault("HomeTeam") = Color.White
            .ColorDefault("VisitorTeam") = Color.White
            .ColorDefault("PenaltyTime") = Color.Red
            .ColorDefault("Text") = Color.White
            .ColorDefault("Borders") = Color.White
            .ColorDefault("PeriodTime") = Color.Red
            .ColorDefault("PenaltyLights") = oOrange
            .ColorDefault("SelectedElement") = oOrange
            ' The selection thickness is stored as text, like the check box states, rather than as
            ' a number.
            .TextDefault("SelectedThickness") = "3"

            'Teams
            .TextDefault("TeamNameHome") = "Home"
            .TextDefault("TeamNameVisitor") = "Visitor"
            .PictureDefault("TeamLogoHome") = ""
            .PictureDefault("TeamLogoVisitor") = ""

            'Sounds
            For Each sName As String In New String() {"Buzzer", "Horn", "EndOfPeriod", "StartOfTimeOut", "TimeOutTimeRemaining", "EndOfTimeOut"}
                ' Each sound defaults to a file in a Sounds folder beside the running assembly;
                ' for example, "Horn" becomes <assembly folder>\Sounds\Horn.wav. The path is built
                ' at run time, so it follows wherever the program is installed.
                .SoundDefault(sName) = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(modScoreboard).Assembly.Location), "Sounds", sName & ".wav")
            Next

            'Text
            .TextDefault("Penalty") = "Penalty"
            .TextDefault("PeriodHalf") = "PERIOD"
            .TextDefault("Fouls") = "Fouls"
            .TextDefault("GameClock") = "Game / Clock"
            .TextDefault("Horn") = "Horn"
            .TextDefault("Buzzer") = "Buzzer"
            .TextDefault("Set") = "Set"
            .TextDefault("StartStopAllClocks") = "Start/Stop All Clocks"
            .TextDefault("ResetClock") = "Reset Clock"
            .TextDefault("Timeout") = "Timeout"
            .TextDefault("NewPenalty") = "New Penalty"
            .TextDefault("EditSelected") = "Edit Selected"
            .TextDefault("DeleteSelected") = "Delete Selected"
            .TextDefault("Save") = "Save"
            .TextDefault("Help") = "Help"
            .TextDefault("Options") = "Options"
            .TextDefault("NewGame") = "New Game"
            .TextDefault("Exit") = "Exit"

            'Times
            .TimeDefault("PeriodLength") = New TimeSpan(0, 30, 0)
            .TimeDefault("TimeOutLength") = New TimeSpan(0, 1, 0)
            .TimeDefault("TimeOutTimeRemaining") = New TimeSpan(0, 0, 10)
            .TimeDefault("PenaltyLength") = New TimeSpan(0, 2, 0)
            .ClockDirectionDefault("ClockDirection") = GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Down
            .DigitTypeDefault("DigitType") = GALRARIX.LED.LEDTypeEnum.Segments

            'Check boxes and radio buttons (CheckState numbers as text)
            .TextDefault("ShowControlScreen") = CStr(CheckState.Unchecked)
            .TextDefault("SyncPenaltiesToPeriodClock") = CStr(CheckState.Checked)
            .TextDefault("AutoStartPenaltiesWhenPeriodClockRunning") = CStr(CheckState.Checked)
            .TextDefault("SaveWindowState") = CStr(CheckState.Checked)
            ' ShowFouls is set as the literal "0", the same text as Unchecked, so OptionChecked
            ' returns False for it until a saved value changes that.
            .TextDefault("ShowFouls") = "0"
        End With

    End Sub

End Module
