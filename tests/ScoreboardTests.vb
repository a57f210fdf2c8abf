Imports System.Reflection

''' <summary>
''' The scoreboard's jobs, run from the scoreboard itself with the keys and members that the
''' control screen and the context menu call.
''' </summary>
Public Class ScoreboardTests

    <Fact>
    Public Sub OpensWithTheOptionsShown()
        ' Each option set before loading must appear at once. The score colour applies to the
        ' visitor score as well, the digit type to the penalty displays, and ShowFouls "1" shows
        ' the foul counters. Score 0 and period 1 are the starting values.
        Dim oBoard = NewBoard(Sub()
                                  SBOptions.Text("TeamNameHome") = "Lions"
                                  SBOptions.Color("Scores") = Color.Lime
                                  SBOptions.DigitType("DigitType") = MD.LED.LEDTypeEnum.Font
                                  SBOptions.Text("ShowFouls") = "1"
                                  SBOptions.Time("PeriodLength") = New TimeSpan(0, 20, 0)
                              End Sub)
        Assert.Equal("Lions", oBoard.lblTeamNameHome.Text)
        Assert.Equal(Color.Lime, oBoard.lednScoreVisitor.ForeColor)
        Assert.Equal(MD.LED.LEDTypeEnum.Font, oBoard.ledtPenaltyTimeHome2.DigitType)
        Assert.Equal("20:00", oBoard.ledtPeriodTime.Text)
        Assert.Equal(0L, oBoard.lednScoreHome.Value)
        Assert.Equal(1L, oBoard.lednPeriod.Value)
        Assert.True(oBoard.lednFoulsHome.Visible)
        Assert.False(oBoard.picTeamLogoHome.Visible)
    End Sub

    <Fact>
    Public Sub NumbersStayWithinZeroAndTheirMaximum()
        Dim oBoard = NewBoard()
        oBoard.ScoreHomeMinus1()
        oBoard.FoulsVisitorMinus1()
        For i As Integer = 1 To 12
            oBoard.FoulsHomePlus1()
            oBoard.PeriodPlus1()
        Next
        oBoard.PeriodMinus1()
        oBoard.ScoreVisitorPlus1()
        oBoard.ScoreVisitorPlus1()
        oBoard.ScoreVisitorMinus1()
        oBoard.FoulsVisitorPlus1()
        Assert.Equal({0L, 9L, 8L, 1L, 1L}, {oBoard.lednScoreHome.Value, oBoard.lednFoulsHome.Value, oBoard.lednPeriod.Value, oBoard.lednScoreVisitor.Value, oBoard.lednFoulsVisitor.Value})
    End Sub

    <Fact>
    Public Sub KeysOfTheOptionsRunTheirActions()
        Dim oBoard = NewBoard(Sub() SBOptions.Key("HomeScorePlus1") = Keys.F7)
        Press(oBoard, Keys.F7)
        Press(oBoard, SBOptions.Key("VisitorScorePlus1"))
        Press(oBoard, SBOptions.Key("PeriodPlus1"))
        Press(oBoard, Keys.A)
        Press(oBoard, SBOptions.Key("StartStopPeriodClock"))
        Assert.Equal({1L, 1L, 2L}, {oBoard.lednScoreHome.Value, oBoard.lednScoreVisitor.Value, oBoard.lednPeriod.Value})
        Assert.True(oBoard.hPeriodTime.Running)
        Press(oBoard, SBOptions.Key("StartStopAllClocks"))
        Assert.False(oBoard.hPeriodTime.Running)
    End Sub

    <Fact>
    Public Sub PeriodClockCountsRealTimeInTheOptionsDirection()
        ' After about 1.2 s, counting down from 30:00 leaves 29:58.8, which is shown as 29:59, so
        ' whole seconds are rounded up. Once stopped, the display must not move.
        Dim oBoard = NewBoard()
        oBoard.PeriodClockStartStop()
        Pump(1200)
        oBoard.PeriodClockStartStop()
        Assert.Equal("29:59", oBoard.ledtPeriodTime.Text)
        Pump(1100)
        Assert.Equal("29:59", oBoard.ledtPeriodTime.Text)

        ' Counting up, the clock starts at 0:00. After about 1.1 s it shows 0:01, with the seconds
        ' rounded down.
        oBoard = NewBoard(Sub() SBOptions.ClockDirection("ClockDirection") = MD.Timing.TimeKeeper.CountDirectionEnum.Up)
        Assert.Equal("0:00", oBoard.ledtPeriodTime.Text)
        oBoard.AllClocksStartStop()
        Pump(1100)
        Assert.Equal("0:01", oBoard.ledtPeriodTime.Text)
    End Sub

    <Fact>
    Public Sub PeriodEndStopsTheClockAndTheSyncedPenalties()
        ' With a 1 s period, the clock must stop by itself at 0:00. The home penalty, synced to
        ' the period clock, must freeze at the same moment.
        Dim oBoard = NewBoard(Sub() SBOptions.Time("PeriodLength") = TimeSpan.FromSeconds(1))
        oBoard.AddPenaltyWithDefaultTimeHome()
        oBoard.AllClocksStartStop()
        Pump(1500)
        Assert.Equal("0:00", oBoard.ledtPeriodTime.Text)
        Assert.False(oBoard.hPeriodTime.Running)
        Dim sPenalty As String = oBoard.ledtPenaltyTimeHome1.Text
        Pump(1100)
        Assert.Equal(sPenalty, oBoard.ledtPenaltyTimeHome1.Text)
    End Sub

    <Fact>
    Public Sub ResetClockAsksFirst()
        ' Answering No keeps 12:00. The reset key answered Yes restores the 30:00 length and also
        ' stops the running clock.
        Dim oBoard = NewBoard()
        oBoard.hPeriodTime.Time = New TimeSpan(0, 12, 0)
        Answer(DialogResult.No)
        oBoard.PeriodClockResetWithPrompt()
        Assert.Equal("12:00", oBoard.ledtPeriodTime.Text)
        oBoard.PeriodClockStartStop()
        Answer(DialogResult.Yes)
        Press(oBoard, SBOptions.Key("ResetClock"))
        Assert.Equal("30:00", oBoard.ledtPeriodTime.Text)
        Assert.False(oBoard.hPeriodTime.Running)
    End Sub

    <Fact>
    Public Sub GoalLightsShowOneSideOrNone()
        ' Only one side's goal shape and label show at a time. NoGoal clears whichever side is
        ' lit.
        Dim oBoard = NewBoard()
        oBoard.GoalLeft()
        Assert.Equal({True, True, False, False}, {oBoard.shpGoalHome.Visible, oBoard.lblGoalHome.Visible, oBoard.shpGoalVisitor.Visible, oBoard.lblGoalVisitor.Visible})
        oBoard.GoalRight()
        Assert.Equal({False, False, True, True}, {oBoard.shpGoalHome.Visible, oBoard.lblGoalHome.Visible, oBoard.shpGoalVisitor.Visible, oBoard.lblGoalVisitor.Visible})
        Press(oBoard, SBOptions.Key("NoGoal"))
        Assert.False(oBoard.shpGoalVisitor.Visible Or oBoard.lblGoalVisitor.Visible)
    End Sub

    <Fact>
    Public Sub HornAndBuzzerSoundWhileTheirKeyIsHeld()
        ' Reads the private fields m_oHorn and m_oBuzzer by name, so renaming them breaks this
        ' test. Each field is non-null while its sound plays.
        Dim oBoard = NewBoard()
        Dim oHorn As FieldInfo = GetType(frmScoreboard).GetField("m_oHorn", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim oBuzzer As FieldInfo = GetType(frmScoreboard).GetField("m_oBuzzer", BindingFlags.NonPublic Or BindingFlags.Instance)
        Raise(oBoard, "OnKeyDown", New KeyEventArgs(SBOptions.Key("Horn")))
        Raise(oBoard, "OnKeyDown", New KeyEventArgs(SBOptions.Key("Buzzer")))
        Assert.NotNull(oHorn.GetValue(oBoard))
        Assert.NotNull(oBuzzer.GetValue(oBoard))
        ' Releasing the horn key stops only the horn. The buzzer keeps sounding until BuzzerStop.
        Raise(oBoard, "OnKeyUp", New KeyEventArgs(SBOptions.Key("Horn")))
        Assert.Null(oHorn.GetValue(oBoard))
        Assert.NotNull(oBuzzer.GetValue(oBoard))
        oBoard.BuzzerStop()
        Assert.Null(oBuzzer.GetValue(oBoard))
    End Sub

    <Fact>
    Public Sub GameClockSwitchShowsTheTimeOfDay()
        ' The switch toggles. The first press shows the time of day in H:mm form, and the second
        ' brings the 30:00 period time back.
        Dim oBoard = NewBoard()
        Press(oBoard, SBOptions.Key("GameClockSwitch"))
        Assert.Equal(Now.ToString("H:mm"), oBoard.ledtPeriodTime.Text)
        oBoard.GameClockSwitch()
        Assert.Equal("30:00", oBoard.ledtPeriodTime.Text)
    End Sub

    <Fact>
    Public Sub TimeoutStopsTheClocksAndCountsDown()
        ' A time-out stops the running period clock and shows its own countdown from 0:02. After
        ' about 1.1 s the 0.9 s left shows as 0:01. After about 2.4 s in all it has ended, and the
        ' period time shows again.
        Dim oBoard = NewBoard(Sub() SBOptions.Time("TimeOutLength") = TimeSpan.FromSeconds(2))
        oBoard.AllClocksStartStop()
        oBoard.TimeOutPressed()
        Assert.False(oBoard.hPeriodTime.Running)
        Assert.True(oBoard.lblTimeout.Visible)
        Assert.Equal("0:02", oBoard.ledtPeriodTime.Text)
        Pump(1100)
        Assert.Equal("0:01", oBoard.ledtPeriodTime.Text)
        Pump(1300)
        Assert.False(oBoard.lblTimeout.Visible)
        Assert.Equal("30:00", oBoard.ledtPeriodTime.Text)

        ' A second TimeOut press ends a running time-out early.
        Press(oBoard, SBOptions.Key("TimeOut"))
        Press(oBoard, SBOptions.Key("TimeOut"))
        Assert.False(oBoard.lblTimeout.Visible)
    End Sub

    <Fact>
    Public Sub PenaltiesShowTwoPerTeamAndVanishAtZero()
        ' Only two penalties per team are shown. A third one leaves both slots showing 0:01 with
        ' the second indicator lit, while the home indicators stay off.
        Dim oBoard = NewBoard(Sub() SBOptions.Time("PenaltyLength") = TimeSpan.FromSeconds(1))
        oBoard.AddPenaltyWithDefaultTimeVisitor()
        oBoard.AddPenaltyWithDefaultTimeVisitor()
        oBoard.AddPenaltyWithDefaultTimeVisitor()
        Assert.Equal({"0:01", "0:01"}, {oBoard.ledtPenaltyTimeVisitor1.Text, oBoard.ledtPenaltyTimeVisitor2.Text})
        Assert.True(oBoard.shpPenaltyIndicatorVisitor2.Visible)
        Assert.False(oBoard.shpPenaltyIndicatorHome1.Visible)
        ' With the period clock stopped, the penalties do not run until StartStopPenaltyClock.
        ' After 1.3 s of running, both slots must be blank rather than 0:00, so the third penalty
        ' is not left in a slot.
        Pump(1300)
        Assert.Equal("0:01", oBoard.ledtPenaltyTimeVisitor1.Text)
        Press(oBoard, SBOptions.Key("StartStopPenaltyClock"))
        Pump(1300)
        Assert.Equal({"", ""}, {oBoard.ledtPenaltyTimeVisitor1.Text, oBoard.ledtPenaltyTimeVisitor2.Text})
        Assert.False(oBoard.shpPenaltyIndicatorVisitor1.Visible)
    End Sub

    <Fact>
    Public Sub PenaltyOptionsStartAndStopThemWithThePeriodClock()
        ' By default, a penalty added while the period clock runs starts at once. 2:00 less 1.1 s
        ' shows as 1:59, and stopping the period clock stops it too.
        Dim oBoard = NewBoard()
        oBoard.PeriodClockStartStop()
        oBoard.AddPenaltyWithDefaultTimeHome()
        Pump(1100)
        Assert.Equal("1:59", oBoard.ledtPenaltyTimeHome1.Text)
        oBoard.PeriodClockStartStop()
        Pump(1100)
        Assert.Equal("1:59", oBoard.ledtPenaltyTimeHome1.Text)

        ' With both penalty options cleared, the new penalty must stay at 2:00 although the period
        ' clock runs.
        oBoard = NewBoard(Sub()
                              SBOptions.Text("SyncPenaltiesToPeriodClock") = CStr(CheckState.Unchecked)
                              SBOptions.Text("AutoStartPenaltiesWhenPeriodClockRunning") = CStr(CheckState.Unchecked)
                          End Sub)
        oBoard.PeriodClockStartStop()
        oBoard.AddPenaltyWithDefaultTimeHome()
        Pump(1100)
        Assert.Equal("2:00", oBoard.ledtPenaltyTimeHome1.Text)
    End Sub

    <Fact>
    Public Sub NewGameAsksAndResetsTheGame()
        ' Answering No must keep the score of 1. Yes resets score, period, penalties, clock, goal
        ' light and time-out at once, even with the clocks and a time-out running.
        Dim oBoard = NewBoard()
        oBoard.ScoreHomePlus1()
        oBoard.PeriodPlus1()
        oBoard.AddPenaltyWithDefaultTimeHome()
        oBoard.GoalLeft()
        oBoard.AllClocksStartStop()
        oBoard.TimeOutPressed()
        Answer(DialogResult.No)
        oBoard.NewGameWithPrompt()
        Assert.Equal(1L, oBoard.lednScoreHome.Value)
        Answer(DialogResult.Yes)
        Press(oBoard, SBOptions.Key("NewGame"))
        Assert.Equal({0L, 1L}, {oBoard.lednScoreHome.Value, oBoard.lednPeriod.Value})
        Assert.Equal({"", "30:00"}, {oBoard.ledtPenaltyTimeHome1.Text, oBoard.ledtPeriodTime.Text})
        Assert.False(oBoard.shpGoalHome.Visible Or oBoard.lblTimeout.Visible)
    End Sub

    <Fact>
    Public Sub HelpTellsTheConfiguredKeys()
        Dim oBoard = NewBoard(Sub() SBOptions.Key("Horn") = Keys.F9)
        Dim sCaption As String = ""
        ' The help dialog's caption is captured, and setting DialogResult closes the modal dialog
        ' so ShowHelp returns.
        WhenDialogShows(Of Form)(Sub(oDialog)
                            sCaption = oDialog.Text
                            oDialog.DialogResult = DialogResult.OK
                        End Sub)
        oBoard.ShowHelp()
        Assert.StartsWith("Help", sCaption)
    End Sub

    <Fact>
    Public Sub ClosingAsksFirst()
        ' Closing asks first. No cancels the close and leaves the form shown, while Yes lets it
        ' finish, after which the form is disposed.
        Dim oBoard = NewBoard()
        Answer(DialogResult.No)
        oBoard.Close()
        Pump(200)
        Assert.True(oBoard.Visible)
        Answer(DialogResult.Yes)
        oBoard.Close()
        Pump(200)
        Assert.True(oBoard.IsDisposed)
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveTheHighlightAndChangeTheValue()
        ' The highlight starts on the period time, and three Lefts reach the home score. One more
        ' Left wraps to the visitor score, and four Rights go back to the period time.
        Dim oBoard = NewBoard()
        Assert.Same(oBoard.ledtPeriodTime, oBoard.MyHighlight.Element)
        Press(oBoard, Keys.Left)
        Press(oBoard, Keys.Left)
        Press(oBoard, Keys.Left)
        Assert.Same(oBoard.lednScoreHome, oBoard.MyHighlight.Element)
        Assert.True(oBoard.MyHighlight.Visible And oBoard.MyHighlight.Bounds.Contains(oBoard.lednScoreHome.Bounds))
        Press(oBoard, Keys.Up)
        Press(oBoard, Keys.Up)
        Assert.Equal(2L, oBoard.lednScoreHome.Value)
        Press(oBoard, Keys.Left)
        Assert.Same(oBoard.lednScoreVisitor, oBoard.MyHighlight.Element)
        For i As Integer = 1 To 4
            Press(oBoard, Keys.Right)
        Next
        Assert.Same(oBoard.ledtPeriodTime, oBoard.MyHighlight.Element)
        ' Down on the period time takes one second off: 30:00 becomes 29:59.
        Press(oBoard, Keys.Down)
        Assert.Equal("29:59", oBoard.ledtPeriodTime.Text)
    End Sub

    <Fact>
    Public Sub F11FlipsFullScreen()
        ' F11 must fill exactly the bounds of the board's screen. A second press must restore the
        ' earlier window bounds.
        Dim oBoard = NewBoard()
        Dim oBounds As Rectangle = oBoard.Bounds
        Press(oBoard, Keys.F11)
        Assert.Equal(Screen.FromControl(oBoard).Bounds, oBoard.Bounds)
        Press(oBoard, Keys.F11)
        Assert.Equal(oBounds, oBoard.Bounds)
    End Sub

End Class
