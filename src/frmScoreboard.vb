Partial Friend Class frmScoreboard

    'Local definitions
    '-----------------
    Private Const cWindowName As String = "Scoreboard"

    ''' <summary>
    ''' The LED elements from left to right, the order in which Left and Right move the highlight.
    ''' </summary>
    Private ReadOnly m_sElementOrder As String() = {"lednScoreHome", "lednFoulsHome", "ledtPenaltyTimeHome1", "ledtPenaltyTimeHome2", "ledtPeriodTime", "lednPeriod", "lednFoulsVisitor", "ledtPenaltyTimeVisitor1", "ledtPenaltyTimeVisitor2", "lednScoreVisitor"}


    'Local variables
    '---------------
    Friend WithEvents hPeriodTime As New MD.Timing.TimeKeeper
    ''' <summary>
    ''' Its Length is taken from TimeOutLength each time a timeout starts.
    ''' </summary>
    Private m_oTimeOut As New MD.Timing.TimeKeeper
    ''' <summary>
    ''' Each team's penalties in order. Only the first two show on the LEDs, and ShowPenalties
    ''' removes the ones that have run out.
    ''' </summary>
    Private m_oPenaltiesHome As New List(Of MD.Timing.TimeKeeper)
    Private m_oPenaltiesVisitor As New List(Of MD.Timing.TimeKeeper)
    ''' <summary>
    ''' Set by PenaltyEditSelected and written to by PenaltyEditSave, so it must be held between the
    ''' two calls.
    ''' </summary>
    Private m_oEditPenalty As MD.Timing.TimeKeeper

    ''' <summary>
    ''' True from TimeOutPressed until EndTimeOut. While it is true, the period time display shows
    ''' the timeout clock.
    ''' </summary>
    Private m_bInTimeOut As Boolean
    ''' <summary>
    ''' Makes the TimeOutTimeRemaining sound play once per timeout. It is cleared when a timeout
    ''' starts.
    ''' </summary>
    Private m_bTimeOutWarned As Boolean
    ''' <summary>
    ''' Lets tmrClocks_Tick play EndOfPeriod once. hPeriodTime_TimeChanged recomputes it whenever
    ''' the time is set or reset.
    ''' </summary>
    Private m_bPeriodEnded As Boolean
    Private m_bShowTimeOfDay As Boolean
    ''' <summary>
    ''' Set once exit is confirmed, so the FormClosing raised by the posted Close does not ask
    ''' again.
    ''' </summary>
    Private m_bClosing As Boolean

    Private m_oController As frmController
    ''' <summary>
    ''' Players for the held horn and buzzer. Nothing while silent, which StartLoop uses to ignore
    ''' key repeats.
    ''' </summary>
    Private m_oHorn As Media.SoundPlayer
    Private m_oBuzzer As Media.SoundPlayer

    Private m_oStretch As MD.Common.Stretch
    Private m_oWindowState As MD.Common.WindowState
    Private m_oCover As New MD.Common.RedrawCover(Me)
    Private tasTeamNames As MD.Common.TextAutoSize
    Private tasPenaltyIndicators As MD.Common.TextAutoSize
    Private tasGoals As MD.Common.TextAutoSize
    Private tasPeriod As MD.Common.TextAutoSize

    ''' <summary>
    ''' Each key option with what the help tells of it and what it does. Clear works on the
    ''' highlight of the screen that sent the key, in KeyDown.
    ''' </summary>
    Private ReadOnly m_oKeyActions As New List(Of Tuple(Of String, String, Action)) From {
        Tuple.Create("StartStopAllClocks", "Start/stop all clocks", New Action(AddressOf AllClocksStartStop)),
        Tuple.Create("StartStopPeriodClock", "Start/stop the period clock", New Action(AddressOf PeriodClockStartStop)),
        Tuple.Create("StartStopPenaltyClock", "Start/stop the penalty clocks", New Action(AddressOf PenaltyClocksStartStop)),
        Tuple.Create("ResetClock", "Reset the clock", New Action(AddressOf PeriodClockResetWithPrompt)),
        Tuple.Create("GameClockSwitch", "Game clock / time of day", New Action(AddressOf GameClockSwitch)),
        Tuple.Create("Buzzer", "Buzzer (hold)", New Action(AddressOf BuzzerStart)),
        Tuple.Create("Horn", "Horn (hold)", New Action(AddressOf HornStart)),
        Tuple.Create("HomeScorePlus1", "Home score +1", New Action(AddressOf ScoreHomePlus1)),
        Tuple.Create("VisitorScorePlus1", "Visitor score +1", New Action(AddressOf ScoreVisitorPlus1)),
        Tuple.Create("PeriodPlus1", "Period +1", New Action(AddressOf PeriodPlus1)),
        Tuple.Create("NewGame", "New game", New Action(AddressOf NewGameWithPrompt)),
        Tuple.Create(Of String, String, Action)("Clear", "Clear the selected number", Nothing),
        Tuple.Create("NoGoal", "No goal", New Action(AddressOf GoalNone)),
        Tuple.Create("TimeOut", "Timeout", New Action(AddressOf TimeOutPressed))}

#Region "Screens"

    ''' <summary>
    ''' The scoreboard, and the control screen while it shows. Every value is shown on each.
    ''' </summary>
    Private Function Screens() As List(Of Form)
        ' The scoreboard is always first. The control screen counts only while it is visible and
        ' not disposed, so a hidden one is not updated and ShowControlScreen must copy every value
        ' to it.
        Dim oScreens As New List(Of Form) From {Me}
        If m_oController IsNot Nothing AndAlso Not m_oController.IsDisposed AndAlso m_oController.Visible Then oScreens.Add(m_oController)
        Return oScreens
    End Function

    ''' <summary>
    ''' Sets a property of the elements named (separated by spaces) on every screen. An element is
    ''' a control, or a shape of ShapeContainer1.
    ''' </summary>
    Private Sub SetAll(ByVal sNames As String, ByVal sProperty As String, ByVal oValue As Object)
        For Each oScreen As Form In Screens()
            ' Every screen needs a control named ShapeContainer1, because its shapes are searched
            ' along with the controls.
            Dim oShapes = CType(oScreen.Controls("ShapeContainer1"), PowerPacks.ShapeContainer).Shapes
            For Each sName As String In sNames.Split(" "c)
                ' Find with True also searches nested controls. A name found nowhere is skipped.
                Dim oElements As New List(Of Object)(oScreen.Controls.Find(sName, True))
                oElements.AddRange(oShapes.Where(Function(s) s.Name = sName))
                For Each oElement As Object In oElements
                    ' Late-bound by property name, so any element type with that property works. A
                    ' property the element lacks fails at run time.
                    CallByName(oElement, sProperty, CallType.Let, oValue)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows the control screen beside the scoreboard, with every value and option of the
    ''' scoreboard. The caller has asked MyReg first.
    ''' </summary>
    Friend Sub ShowControlScreen()
        ' frmController is the form's default instance, so repeated calls reuse one control screen
        ' until it is disposed.
        m_oController = frmController
        m_oController.Show()
        ' Called after Show, so Screens() now includes the control screen and it gets the colours
        ' and texts.
        ApplyDisplayOptions()
        For Each sName As String In m_sElementOrder
            ' Copies the scoreboard's current LED texts, so both screens start with the same
            ' values.
            SetAll(sName, "Text", Controls(sName).Text)
        Next
        ' The goal state is read from the scoreboard's own shapes.
        ShowGoal(shpGoalHome.Visible, shpGoalVisitor.Visible)
        SetAll("lblTimeout", "Visible", m_bInTimeOut)
        ShowPenalties()
    End Sub

#End Region

#Region "Options"

    ''' <summary>
    ''' Applies the options to both screens, and shows or hides the control screen.
    ''' </summary>
    Friend Sub ApplyOptions()

        ApplyDisplayOptions()

        ' Otherwise an existing control screen is hidden, not closed, so ShowControlScreen can
        ' show it again.
        If OptionChecked("ShowControlScreen") AndAlso MyReg.FeatureEnable(MD.Registration.RegMain.Features.ControlScreen, "Control Screen") <> MD.Registration.RegMain.FeatureStateReturn.Disable Then
            ShowControlScreen()
        ElseIf m_oController IsNot Nothing AndAlso Not m_oController.IsDisposed Then
            m_oController.Hide()
        End If

    End Sub

    Private Sub ApplyDisplayOptions()

        ' Space-separated name lists for SetAll. Each name must match the element name on every
        ' screen.
        Const cNumbers As String = "lednScoreHome lednScoreVisitor lednFoulsHome lednFoulsVisitor lednPeriod"
        Const cTimes As String = "ledtPeriodTime ledtPenaltyTimeHome1 ledtPenaltyTimeHome2 ledtPenaltyTimeVisitor1 ledtPenaltyTimeVisitor2"

        'Colors
        For Each oScreen As Form In Screens()
            oScreen.BackColor = SBOptions.Color("FormBackground")
        Next
        SetAll(cNumbers & " " & cTimes, "BackColor", SBOptions.Color("NumberBackground"))
        SetAll(cNumbers & " " & cTimes, "DigitType", SBOptions.DigitType("DigitType"))
        SetAll("lednPeriod", "ForeColor", SBOptions.Color("Period"))
        SetAll("lednScoreHome lednScoreVisitor", "ForeColor", SBOptions.Color("Scores"))
        SetAll("lednFoulsHome lednFoulsVisitor", "ForeColor", SBOptions.Color("Fouls"))
        SetAll("ledtPeriodTime", "ForeColor", SBOptions.Color("PeriodTime"))
        SetAll("ledtPenaltyTimeHome1 ledtPenaltyTimeHome2 ledtPenaltyTimeVisitor1 ledtPenaltyTimeVisitor2", "ForeColor", SBOptions.Color("PenaltyTime"))
        SetAll("lblTeamNameHome", "ForeColor", SBOptions.Color("HomeTeam"))
        SetAll("lblTeamNameVisitor", "ForeColor", SBOptions.Color("VisitorTeam"))
        SetAll("lblPeriod lblPenaltyIndicatorsHome lblPenaltyIndicatorsVisitor lblGoalHome lblGoalVisitor lblFoulsHome lblFoulsVisitor lblCreatedBy", "ForeColor", SBOptions.Color("Text"))
        SetAll("shpOuter shpInner", "BorderColor", SBOptions.Color("Borders"))
        SetAll("shpPenaltyIndicatorHome1 shpPenaltyIndicatorHome2 shpPenaltyIndicatorVisitor1 shpPenaltyIndicatorVisitor2", "FillColor", SBOptions.Color("PenaltyLights"))
        SetAll("MyHighlight", "BackColor", SBOptions.Color("SelectedElement"))
        ' Val gives 0 for text that is not a number.
        SetAll("MyHighlight", "Thickness", CLng(Val(SBOptions.Text("SelectedThickness"))))

        'Texts: the option's name, then the elements that show it
        For Each sTexts As String In New String() {"TeamNameHome lblTeamNameHome", "TeamNameVisitor lblTeamNameVisitor",
                "Penalty lblPenaltyIndicatorsHome lblPenaltyIndicatorsVisitor", "PeriodHalf lblPeriod", "Fouls lblFoulsHome lblFoulsVisitor",
                "GameClock btnGameClock", "Horn btnHorn", "Buzzer btnBuzzer", "Set btnSetTime", "StartStopAllClocks btnStartStopAllClocks",
                "ResetClock btnResetClock", "Timeout btnTimeOut", "NewPenalty btnNewPenaltyHome btnNewPenaltyVisitor",
                "EditSelected btnEditPenaltyHome btnEditPenaltyVisitor", "DeleteSelected btnDeletePenaltyHome btnDeletePenaltyVisitor",
                "Save btnPenaltyEditSave", "Help btnHelp", "Options btnOptions", "NewGame btnNewGame", "Exit btnExit"}
            ' The option name runs up to the first space and the element names follow. "Horn
            ' btnHorn" sets btnHorn's Text to the Horn text option.
            Dim iSplit As Integer = sTexts.IndexOf(" "c)
            SetAll(sTexts.Substring(iSplit + 1), "Text", SBOptions.Text(sTexts.Substring(0, iSplit)))
        Next

        'Team logos, or fouls
        SetAll("picTeamLogoHome", "Image", LoadPicture(SBOptions.Picture("TeamLogoHome")))
        SetAll("picTeamLogoVisitor", "Image", LoadPicture(SBOptions.Picture("TeamLogoVisitor")))
        ' Fouls show only when ShowFouls is exactly 1; otherwise the logos take their place.
        Dim bShowFouls As Boolean = Val(SBOptions.Text("ShowFouls")) = 1
        SetAll("lednFoulsHome lednFoulsVisitor lblFoulsHome lblFoulsVisitor", "Visible", bShowFouls)
        SetAll("picTeamLogoHome picTeamLogoVisitor", "Visible", Not bShowFouls)

        'Period clock: a clock that stands at its start moves to the new start
        Dim bAtStart As Boolean = Not hPeriodTime.Running AndAlso hPeriodTime.Time = PeriodStart()
        hPeriodTime.CountDirection = SBOptions.ClockDirection("ClockDirection")
        hPeriodTime.Length = SBOptions.Time("PeriodLength")
        ' Reset raises TimeChanged. ShowPeriodTime covers the case where there is no reset.
        If bAtStart Then hPeriodTime.Reset()
        ShowPeriodTime()

        tasTeamNames.RefreshFont()
        tasPenaltyIndicators.RefreshFont()
        tasPeriod.RefreshFont()

    End Sub

    Private Function PeriodStart() As TimeSpan
        ' The time a reset clock holds: Length when counting down, zero when counting up.
        Return If(hPeriodTime.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Down, hPeriodTime.Length, TimeSpan.Zero)
    End Function

    ''' <summary>
    ''' The picture in that file, read without keeping the file open. Nothing when there is none.
    ''' </summary>
    Private Function LoadPicture(ByVal sFile As String) As Image
        If sFile = "" OrElse Not IO.File.Exists(sFile) Then Return Nothing
        ' The MemoryStream is not disposed, because Image.FromStream needs its stream for the life
        ' of the image.
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
    End Function

    Public Sub ShowOptions()
        ' frmOptions disposes itself when it closes, so each showing needs a new one.
        Dim oOptions As New frmOptions
        If oOptions.ShowDialog(Me) = DialogResult.OK Then
            ApplyOptions()
        End If
    End Sub

    Public Sub ShowHelp()
        ' Built from m_oKeyActions, so the help follows the keys set in the options, Clear
        ' included.
        Dim sHelp As New System.Text.StringBuilder("Operate the scoreboard with these keys, on the scoreboard or the control screen:" & vbCrLf & vbCrLf)
        For Each oKey In m_oKeyActions
            sHelp.AppendLine(oKey.Item2 & ":  " & SBOptions.Key(oKey.Item1).ToString)
        Next
        sHelp.AppendLine()
        sHelp.AppendLine("Left / Right:  select a number or time")
        sHelp.AppendLine("Up / Down:  add or take one (a second on a time)")
        sHelp.AppendLine("F11:  full screen")
        sHelp.AppendLine("Right mouse button on the scoreboard:  Options, Help, New Game, Exit")
        MsgBox(sHelp.ToString, MsgBoxStyle.Information, "Help - " & cAppName)
    End Sub

#End Region

#Region "Score, Period and Fouls"

    ''' <summary>
    ''' The LED keeps the number within 0 and its MaxValue.
    ''' </summary>
    Private Sub AddToNumber(ByVal oNumber As MD.LED.LEDNumber, ByVal iChange As Integer)
        ' The new value is the scoreboard's value plus the change, written to every screen. The
        ' control screen's copy therefore follows the scoreboard.
        SetAll(oNumber.Name, "Value", oNumber.Value + iChange)
    End Sub

    Public Sub ScoreHomePlus1()
        AddToNumber(lednScoreHome, 1)
    End Sub
    Public Sub ScoreHomeMinus1()
        AddToNumber(lednScoreHome, -1)
    End Sub
    Public Sub ScoreVisitorPlus1()
        AddToNumber(lednScoreVisitor, 1)
    End Sub
    Public Sub ScoreVisitorMinus1()
        AddToNumber(lednScoreVisitor, -1)
    End Sub
    Public Sub PeriodPlus1()
        AddToNumber(lednPeriod, 1)
    End Sub
    Public Sub PeriodMinus1()
        AddToNumber(lednPeriod, -1)
    End Sub
    Public Sub FoulsHomePlus1()
        AddToNumber(lednFoulsHome, 1)
    End Sub
    Public Sub FoulsHomeMinus1()
        AddToNumber(lednFoulsHome, -1)
    End Sub
    Public Sub FoulsVisitorPlus1()
        AddToNumber(lednFoulsVisitor, 1)
    End Sub
    Public Sub FoulsVisitorMinus1()
        AddToNumber(lednFoulsVisitor, -1)
    End Sub

    ''' <summary>
    ''' GoalLeft lights the home goal and GoalRight the visitor goal.
    ''' </summary>
    Public Sub GoalLeft()
        ShowGoal(True, False)
    End Sub
    Public Sub GoalRight()
        ShowGoal(False, True)
    End Sub
    Public Sub GoalNone()
        ShowGoal(False, False)
    End Sub
    Private Sub ShowGoal(ByVal bHome As Boolean, ByVal bVisitor As Boolean)
        SetAll("shpGoalHome lblGoalHome", "Visible", bHome)
        SetAll("shpGoalVisitor lblGoalVisitor", "Visible", bVisitor)
    End Sub

    Public Sub NewGameWithPrompt()
        If MsgBox("Are you sure you want to start a new game?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "New Game?") = MsgBoxResult.Yes Then
            NewGame()
        End If
    End Sub

    Friend Sub NewGame()
        ' The timeout ends before the clock resets, so the Reset's TimeChanged shows the game
        ' clock rather than the timeout clock.
        SetAll("lednScoreHome lednScoreVisitor lednFoulsHome lednFoulsVisitor", "Value", 0)
        SetAll("lednPeriod", "Value", 1)
        ' The lists are cleared before ShowPenalties, so the penalty LEDs, lights and control
        ' screen lists are blanked.
        m_oPenaltiesHome.Clear()
        m_oPenaltiesVisitor.Clear()
        If m_bInTimeOut Then EndTimeOut()
        m_bShowTimeOfDay = False
        hPeriodTime.Reset()
        GoalNone()
        ShowPenalties()
    End Sub

#End Region

#Region "Clocks"

    Public Sub PeriodClockStartStop()
        ' Running is read after the toggle, so synced penalties follow the new state. Start does
        ' nothing on a clock that has timed out, so in that case the penalties stop.
        If hPeriodTime.Running Then hPeriodTime.Stop() Else hPeriodTime.Start()
        If OptionChecked("SyncPenaltiesToPeriodClock") Then PenaltiesRun(hPeriodTime.Running)
    End Sub

    Public Sub AllClocksStartStop()
        ' Decided by the period clock alone. Every penalty then follows it, whatever state each
        ' was in.
        Dim bStart As Boolean = Not hPeriodTime.Running
        If bStart Then hPeriodTime.Start() Else hPeriodTime.Stop()
        PenaltiesRun(bStart)
    End Sub

    Public Sub PenaltyClocksStartStop()
        ' If any penalty runs, all stop; if none runs, all start. With no penalties, nothing
        ' happens.
        PenaltiesRun(Not m_oPenaltiesHome.Concat(m_oPenaltiesVisitor).Any(Function(p) p.Running))
    End Sub

    Public Sub PeriodClockResetWithPrompt()
        If MsgBox("Are you sure you want to reset the clock?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset Clock?") = MsgBoxResult.Yes Then
            hPeriodTime.Reset()
        End If
    End Sub

    Public Sub GameClockSwitch()
        ' Changes only the display; the clocks keep running.
        m_bShowTimeOfDay = Not m_bShowTimeOfDay
        ShowPeriodTime()
    End Sub

    Private Sub hPeriodTime_TimeChanged(ByVal sender As MD.Timing.TimeKeeper) Handles hPeriodTime.TimeChanged
        ' After a reset this is False, so the end-of-period sound can play again. Setting the time
        ' to its limit makes it True, so no sound plays.
        m_bPeriodEnded = hPeriodTime.TimedOut
        ShowPeriodTime()
    End Sub

    ''' <summary>
    ''' The period time display shows the timeout's countdown during a timeout, else the time of
    ''' day or the game clock.
    ''' </summary>
    Private Sub ShowPeriodTime()
        Dim sTime As String
        If m_bInTimeOut Then
            sTime = FormatTime(m_oTimeOut.Time, True)
        ElseIf m_bShowTimeOfDay Then
            ' 24-hour clock without a leading zero on the hour.
            sTime = Now.ToString("H:mm")
        Else
            ' Rounded up only when counting down.
            sTime = FormatTime(hPeriodTime.Time, hPeriodTime.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Down)
        End If
        SetAll("ledtPeriodTime", "Text", sTime)
    End Sub

    ''' <summary>
    ''' Minutes and seconds. A clock counting down shows a started second, so that it reads 0:00
    ''' only when it has run out.
    ''' </summary>
    Private Shared Function FormatTime(ByVal tsTime As TimeSpan, ByVal bRoundUp As Boolean) As String
        ' Example: 59.2 s counting down shows "1:00", and counting up shows "0:59". Minutes are
        ' not split into hours, so 90 minutes shows as "90:00".
        Dim lSeconds As Long = CLng(If(bRoundUp, Math.Ceiling(tsTime.TotalSeconds), Math.Floor(tsTime.TotalSeconds)))
        Return (lSeconds \ 60) & ":" & (lSeconds Mod 60).ToString("00")
    End Function

    Private Sub tmrClocks_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClocks.Tick

        'End of period
        If hPeriodTime.TimedOut AndAlso Not m_bPeriodEnded Then
            m_bPeriodEnded = True
            PlaySound("EndOfPeriod")
            If OptionChecked("SyncPenaltiesToPeriodClock") Then PenaltiesRun(False)
        End If

        'Timeout
        If m_bInTimeOut Then
            ' Reading TimedOut reads Time, which stops a timeout clock that has reached zero.
            If m_oTimeOut.TimedOut Then
                PlaySound("EndOfTimeOut")
                EndTimeOut()
            ElseIf Not m_bTimeOutWarned AndAlso m_oTimeOut.Time <= SBOptions.Time("TimeOutTimeRemaining") Then
                m_bTimeOutWarned = True
                PlaySound("TimeOutTimeRemaining")
            End If
        End If

        ' Refreshed on every tick, because the clocks raise TimeChanged only when set or reset,
        ' not while they run.
        ShowPeriodTime()
        ShowPenalties()

    End Sub

    ''' <summary>
    ''' Starts a timeout, or ends the one that runs.
    ''' </summary>
    Public Sub TimeOutPressed()
        If m_bInTimeOut Then
            EndTimeOut()
        Else
            ' The period and penalty clocks stop for the timeout. EndTimeOut does not restart
            ' them.
            hPeriodTime.Stop()
            PenaltiesRun(False)
            ' Length is set before Reset, so the countdown starts from the current option.
            m_oTimeOut.Length = SBOptions.Time("TimeOutLength")
            m_oTimeOut.Reset()
            m_oTimeOut.Start()
            m_bInTimeOut = True
            m_bTimeOutWarned = False
            SetAll("lblTimeout", "Visible", True)
            PlaySound("StartOfTimeOut")
            ShowPeriodTime()
        End If
    End Sub

    Private Sub EndTimeOut()
        ' Only the timeout clock stops; the game clocks stay stopped until started again.
        m_oTimeOut.Stop()
        m_bInTimeOut = False
        SetAll("lblTimeout", "Visible", False)
        ShowPeriodTime()
    End Sub

#End Region

#Region "Penalties"

    Private Function Penalties(ByVal bHome As Boolean) As List(Of MD.Timing.TimeKeeper)
        Return If(bHome, m_oPenaltiesHome, m_oPenaltiesVisitor)
    End Function

    Private Sub PenaltiesRun(ByVal bRun As Boolean)
        For Each oPenalty As MD.Timing.TimeKeeper In m_oPenaltiesHome.Concat(m_oPenaltiesVisitor)
            If bRun Then oPenalty.Start() Else oPenalty.Stop()
        Next
    End Sub

    Public Sub AddPenaltyWithDefaultTimeHome()
        AddPenalty(True)
    End Sub

    Public Sub AddPenaltyWithDefaultTimeVisitor()
        AddPenalty(False)
    End Sub

    Private Sub AddPenalty(ByVal bHome As Boolean)
        Dim oPenalty As New MD.Timing.TimeKeeper With {.Length = SBOptions.Time("PenaltyLength")}
        oPenalty.Reset()
        If OptionChecked("AutoStartPenaltiesWhenPeriodClockRunning") AndAlso hPeriodTime.Running Then oPenalty.Start()
        Penalties(bHome).Add(oPenalty)
        ShowPenalties()
    End Sub

    ''' <summary>
    ''' Drops the penalties that ran out, shows the first two of each team with their lights, and
    ''' all of them in the control screen's lists.
    ''' </summary>
    Private Sub ShowPenalties()
        For Each bHome As Boolean In New Boolean() {True, False}
            Dim oList As List(Of MD.Timing.TimeKeeper) = Penalties(bHome)
            Dim sTeam As String = If(bHome, "Home", "Visitor")
            ' A penalty that runs out disappears on the next tick, and the next one in line moves
            ' up into slot 1 or 2.
            oList.RemoveAll(Function(p) p.TimedOut)
            For i As Integer = 1 To 2
                ' Builds names such as ledtPenaltyTimeHome1. With fewer than i penalties, the time
                ' is blank and the light is hidden.
                SetAll("ledtPenaltyTime" & sTeam & i, "Text", If(oList.Count >= i, FormatTime(oList(i - 1).Time, True), ""))
                SetAll("shpPenaltyIndicator" & sTeam & i, "Visible", oList.Count >= i)
            Next
            ' The grids are touched only while the control screen is shown.
            If Screens().Contains(m_oController) Then
                Dim oRows As DataGridViewRowCollection = PenaltyList(bHome).Rows
                ' Rows are trimmed or added until there is one per penalty. SelectedPenalty relies
                ' on row i matching list index i.
                While oRows.Count > oList.Count
                    oRows.RemoveAt(oRows.Count - 1)
                End While
                While oRows.Count < oList.Count
                    oRows.Add()
                End While
                For i As Integer = 0 To oList.Count - 1
                    ' Column 1 holds the remaining time; column 0 is not written here.
                    oRows(i).Cells(1).Value = FormatTime(oList(i).Time, True)
                Next
            End If
        Next
    End Sub

    Private Function PenaltyList(ByVal bHome As Boolean) As DataGridView
        Return If(bHome, m_oController.dgvPenaltyListHome, m_oController.dgvPenaltyListVisitor)
    End Function

    Private Function SelectedPenalty(ByVal bHome As Boolean) As MD.Timing.TimeKeeper
        Dim oRow As DataGridViewRow = PenaltyList(bHome).CurrentRow
        ' No current row, or a row past the end of the list, gives Nothing.
        If oRow Is Nothing OrElse oRow.Index >= Penalties(bHome).Count Then Return Nothing
        Return Penalties(bHome)(oRow.Index)
    End Function

    ''' <summary>
    ''' Puts the remaining time of the penalty selected in the control screen's list into
    ''' tsPenaltyEditTime, for btnPenaltyEditSave.
    ''' </summary>
    Friend Sub PenaltyEditSelected(ByVal bHome As Boolean)
        m_oEditPenalty = SelectedPenalty(bHome)
        If m_oEditPenalty IsNot Nothing Then
            ' Rounded up to whole seconds, as the LEDs show it.
            m_oController.tsPenaltyEditTime.Time = TimeSpan.FromSeconds(Math.Ceiling(m_oEditPenalty.Time.TotalSeconds))
        End If
    End Sub

    Friend Sub PenaltyEditSave()
        If m_oEditPenalty IsNot Nothing Then
            ' The TimeKeeper clamps the new time to its range, and a running penalty goes on
            ' running from it.
            m_oEditPenalty.Time = m_oController.tsPenaltyEditTime.Time
            ShowPenalties()
        End If
    End Sub

    Friend Sub PenaltyDeleteSelected(ByVal bHome As Boolean)
        ' With no selection, Remove(Nothing) finds no item and the list is unchanged.
        Penalties(bHome).Remove(SelectedPenalty(bHome))
        ShowPenalties()
    End Sub

#End Region

#Region "Sounds"

    ''' <summary>
    ''' A player for the sound option of that name; Nothing when no sound file is set.
    ''' </summary>
    Private Function SoundPlayer(ByVal sSound As String) As Media.SoundPlayer
        Dim sFile As String = SBOptions.Sound(sSound)
        If sFile = "" OrElse Not IO.File.Exists(sFile) Then Return Nothing
        ' A new player on each call, so a changed sound option takes effect at once.
        Return New Media.SoundPlayer(sFile)
    End Function

    Private Sub PlaySound(ByVal sSound As String)
        Dim oPlayer As Media.SoundPlayer = SoundPlayer(sSound)
        ' Play returns at once and the sound goes on in the background.
        If oPlayer IsNot Nothing Then oPlayer.Play()
    End Sub

    ''' <summary>
    ''' Plays the sound in a loop until StopLoop. A held key repeats KeyDown, so a loop that
    ''' plays already goes on.
    ''' </summary>
    Private Sub StartLoop(ByRef oPlayer As Media.SoundPlayer, ByVal sSound As String)
        ' StopLoop sets the field back to Nothing, so the next press starts a new loop.
        If oPlayer IsNot Nothing Then Return
        oPlayer = SoundPlayer(sSound)
        ' With no sound file the field stays Nothing, so each key repeat tries again.
        If oPlayer IsNot Nothing Then oPlayer.PlayLooping()
    End Sub

    Private Sub StopLoop(ByRef oPlayer As Media.SoundPlayer)
        ' ByRef, so the caller's field itself is cleared.
        If oPlayer IsNot Nothing Then oPlayer.Stop()
        oPlayer = Nothing
    End Sub

    Public Sub HornStart()
        StartLoop(m_oHorn, "Horn")
    End Sub
    Public Sub HornStop()
        StopLoop(m_oHorn)
    End Sub
    Public Sub BuzzerStart()
        StartLoop(m_oBuzzer, "Buzzer")
    End Sub
    Public Sub BuzzerStop()
        StopLoop(m_oBuzzer)
    End Sub

#End Region

#Region "Keys and Highlight"

    ''' <summary>
    ''' The scoreboard's keys. The control screen passes its keys here too, with itself as sender,
    ''' so the arrow keys work on the highlight of the screen that sent them.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F11
                ' The highlight is dropped because the elements move when the window changes size.
                m_oWindowState.FlipFullScreen()
                MyHighlight.SelectedElement(Nothing, False)
            Case Keys.Left, Keys.Right
                ' The sender is the screen that sent the key, so each screen moves its own
                ' highlight.
                MoveHighlight(CType(sender, Form), If(e.KeyCode = Keys.Left, -1, 1))
            Case Keys.Up, Keys.Down
                ChangeHighlighted(CType(sender, Form), If(e.KeyCode = Keys.Up, 1, -1))
            ' Compared at run time with the option's key. It comes before Case Else, so Clear
            ' never reaches m_oKeyActions, where its action is Nothing. F11 and the arrow keys win
            ' over any option set to the same key.
            Case SBOptions.Key("Clear")
                ClearHighlighted(CType(sender, Form))
            Case Else
                Dim oAction = m_oKeyActions.FirstOrDefault(Function(k) SBOptions.Key(k.Item1) = e.KeyCode)
                ' Keys without an action return before e.Handled is set, so they stay unhandled.
                If oAction Is Nothing Then Return
                oAction.Item3.Invoke()
        End Select
        e.Handled = True
    End Sub

    Friend Sub frmScoreboard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing the key stops the loop that KeyDown started. Both are checked, so one key set
        ' for both stops both.
        If e.KeyCode = SBOptions.Key("Horn") Then HornStop()
        If e.KeyCode = SBOptions.Key("Buzzer") Then BuzzerStop()
    End Sub

    ''' <summary>
    ''' The LED element that the highlight of that screen is on; Nothing when none.
    ''' </summary>
    Private Function HighlightedElement(ByVal oScreen As Form) As Control
        ' Every screen needs a control named MyHighlight.
        Return CType(oScreen.Controls("MyHighlight"), MD.Common.Highlight).Element
    End Function

    ''' <summary>
    ''' Moves the focus, and with it the highlight, to the next visible LED element of that screen.
    ''' </summary>
    Private Sub MoveHighlight(ByVal oScreen As Form, ByVal iStep As Integer)
        ' Hidden elements are skipped, for example the fouls when logos show. The order follows
        ' m_sElementOrder.
        Dim oElements As List(Of Control) = m_sElementOrder.Select(Function(s) oScreen.Controls(s)).Where(Function(c) c.Visible).ToList()
        Dim i As Integer = oElements.IndexOf(HighlightedElement(oScreen))
        If i < 0 Then
            ' With nothing highlighted, Right starts at the leftmost element and Left at the
            ' rightmost.
            i = If(iStep > 0, 0, oElements.Count - 1)
        Else
            ' Wraps around: Right from the last element goes to index 0. Adding Count keeps the
            ' value non-negative when Left is pressed on index 0.
            i = (i + iStep + oElements.Count) Mod oElements.Count
        End If
        ' Focus raises Enter, and HighlightElement_Enter moves the highlight there.
        oElements(i).Focus()
    End Sub

    ''' <summary>
    ''' Adds iStep to the highlighted number, or iStep seconds to the highlighted time.
    ''' </summary>
    Private Sub ChangeHighlighted(ByVal oScreen As Form, ByVal iStep As Integer)
        Dim oElement As Control = HighlightedElement(oScreen)
        If oElement Is Nothing Then Return
        If TypeOf oElement Is MD.LED.LEDNumber Then
            AddToNumber(CType(oElement, MD.LED.LEDNumber), iStep)
        ElseIf oElement.Name = "ledtPeriodTime" Then
            ' Up adds one second. The TimeKeeper clamps the result into its range.
            hPeriodTime.Time += TimeSpan.FromSeconds(iStep)
        Else
            'ledtPenaltyTime{Team}{1 or 2}
            Dim oList As List(Of MD.Timing.TimeKeeper) = Penalties(oElement.Name.Contains("Home"))
            ' The last character of the name gives the slot: ledtPenaltyTimeVisitor2 gives index
            ' 1.
            Dim iIndex As Integer = CInt(Strings.Right(oElement.Name, 1)) - 1
            ' An empty slot is ignored.
            If iIndex < oList.Count Then oList(iIndex).Time += TimeSpan.FromSeconds(iStep)
            ShowPenalties()
        End If
    End Sub

    ''' <summary>
    ''' Sets the highlighted number to 0. A highlighted time stays as it is.
    ''' </summary>
    Private Sub ClearHighlighted(ByVal oScreen As Form)
        Dim oNumber = TryCast(HighlightedElement(oScreen), MD.LED.LEDNumber)
        ' Adding minus the value sets 0 on every screen through AddToNumber.
        If oNumber IsNot Nothing Then AddToNumber(oNumber, -oNumber.Value)
    End Sub

    Private Sub HighlightElement_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lednScoreHome.Enter, lednScoreVisitor.Enter, ledtPeriodTime.Enter, lednFoulsHome.Enter, lednFoulsVisitor.Enter, lednPeriod.Enter, ledtPenaltyTimeHome1.Enter, ledtPenaltyTimeHome2.Enter, ledtPenaltyTimeVisitor1.Enter, ledtPenaltyTimeVisitor2.Enter
        MyHighlight.SelectedElement(CType(sender, Control), True)
    End Sub

#End Region

#Region "Form Events"

    Private Sub frmScoreboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_oStretch = New MD.Common.Stretch(Me, Nothing)
        ' Recorded before any resize. SizeChanged does nothing until m_oStretch exists.
        m_oStretch.RecordProps()

        ' The text groups come first: loading the window's size stretches and refreshes them.
        tasTeamNames = New MD.Common.TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)
        tasPenaltyIndicators = New MD.Common.TextAutoSize(False, lblPenaltyIndicatorsHome, lblPenaltyIndicatorsVisitor)
        tasGoals = New MD.Common.TextAutoSize(False, lblGoalHome, lblGoalVisitor)
        tasPeriod = New MD.Common.TextAutoSize(False, lblPeriod, lblFoulsHome, lblFoulsVisitor)

        m_oWindowState = New MD.Common.WindowState(cAppName, cWindowName, Me)
        If SaveWindowState() Then m_oWindowState.Load()

        ' The context menu shows wherever the right mouse button is pressed on the scoreboard.
        For Each oControl As Control In Controls
            ' Only the form's top-level controls get the menu.
            oControl.ContextMenuStrip = cmsScoreboard
        Next

        ' Options come first, so the period clock has its direction and length before NewGame
        ' resets it.
        ApplyOptions()
        NewGame()

    End Sub

    Private Sub frmScoreboard_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If m_oStretch IsNot Nothing Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            ' The highlight is dropped because the elements have moved.
            MyHighlight.SelectedElement(Nothing, False)
            tasTeamNames.RefreshFont()
            tasPenaltyIndicators.RefreshFont()
            tasGoals.RefreshFont()
            tasPeriod.RefreshFont()
        End If
    End Sub

    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' Shapes are not controls, so the form's scaling does not reach them. They are scaled here
        ' before the base scales the controls.
        MD.Common.CommonFunctions.ScaleShapes(Me.ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub

    Private Sub frmScoreboard_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseScoreboard(e)
    End Sub

    Private Sub frmScoreboard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saved once the form has closed, after any exit prompt.
        m_oWindowState.Save()
        ' The control screen closes with the scoreboard; one already disposed is skipped.
        If m_oController IsNot Nothing AndAlso Not m_oController.IsDisposed Then m_oController.Close()
        ' Stops any looping horn or buzzer, so no sound goes on after the scoreboard closes.
        HornStop()
        BuzzerStop()
    End Sub

    ''' <summary>
    ''' Asks before the program ends; No cancels the closing. Yes closes the scoreboard, which ends
    ''' the program, and the control screen with it.
    ''' </summary>
    Public Sub CloseScoreboard(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' The second pass, raised by the posted Close, goes through without asking.
        If m_bClosing Then Return
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit?") <> MsgBoxResult.Yes Then
            e.Cancel = True
            Return
        End If
        m_bClosing = True
        ' Posted, so that a control screen that is closing finishes first.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        ShowOptions()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ShowHelp()
    End Sub

    Private Sub mnuNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewGame.Click
        NewGameWithPrompt()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Goes through FormClosing, so the exit prompt still appears.
        Close()
    End Sub

#End Region

End Class
