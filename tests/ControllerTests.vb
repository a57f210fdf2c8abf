''' <summary>
''' The control screen beside the scoreboard: its buttons and keys work the scoreboard, and both
''' screens show the same.
''' </summary>
Public Class ControllerTests

    ''' <summary>
    ''' Reads the scoreboard through the project's My.Forms default instance on every call, so each
    ''' assertion compares against whichever default scoreboard is current at that moment.
    ''' </summary>
    Private ReadOnly Property Board As frmScoreboard
        Get
            Return Global.Handball_Scoreboard_Pro.My.MyProject.Forms.frmScoreboard
        End Get
    End Property

    <Fact>
    Public Sub ButtonsWorkTheScoreboardAndBothScreensShowIt()
        Dim oControl = NewBoardWithController()
        ' btnScoreHomePlus1 appears twice on purpose. Traced from 0:0, period 1, no fouls: home
        ' score +1 +1 -1 = 1, visitor score 1, period 1+1 = 2, home fouls 1, visitor fouls +1 -1 =
        ' 0, and one home penalty at its default 2:00. This is exactly the row of values expected
        ' below.
        For Each oButton As Button In {oControl.btnScoreHomePlus1, oControl.btnScoreHomePlus1, oControl.btnScoreHomeMinus1, oControl.btnScoreVisitorPlus1,
                                       oControl.btnPeriodPlus1, oControl.btnFoulsHomePlus1, oControl.btnFoulsVisitorPlus1, oControl.btnFoulsVisitorMinus1, oControl.btnNewPenaltyHome}
            oButton.PerformClick()
        Next
        ' Controls(sName) looks each name up in the form's own Controls collection, so these
        ' displays must be direct children of both forms, under the same names.
        For Each sName As String In {"lednScoreHome", "lednScoreVisitor", "lednPeriod", "lednFoulsHome", "lednFoulsVisitor", "ledtPenaltyTimeHome1", "ledtPeriodTime"}
            Assert.Equal(Board.Controls(sName).Text, oControl.Controls(sName).Text)
        Next
        Assert.Equal({"1", "1", "2", "1", "0", "2:00"}, {oControl.lednScoreHome.Text, oControl.lednScoreVisitor.Text, oControl.lednPeriod.Text, Board.lednFoulsHome.Text, Board.lednFoulsVisitor.Text, Board.ledtPenaltyTimeHome1.Text})

        ' The control screen's buttons drive the scoreboard's clocks directly. Starting all clocks
        ' shows up in the scoreboard's hPeriodTime, and the time-out label appears on both
        ' screens.
        oControl.btnStartStopAllClocks.PerformClick()
        Assert.True(Board.hPeriodTime.Running)
        oControl.btnTimeOut.PerformClick()
        Assert.True(oControl.lblTimeout.Visible And Board.lblTimeout.Visible)
        ' The game clock is switched on during the time-out, and a second time-out press ends it
        ' (two presses also clear it in ScoreboardTests). The control screen must then show the
        ' time of day in H:mm form, e.g. 9:05.
        oControl.btnGameClock.PerformClick()
        oControl.btnTimeOut.PerformClick()
        Assert.Equal(Now.ToString("H:mm"), oControl.ledtPeriodTime.Text)
    End Sub

    <Fact>
    Public Sub SetPutsThePeriodTimeOnTheClock()
        Dim oControl = NewBoardWithController()
        ' Editing the time box alone changes nothing. The scoreboard keeps its default 30:00 until
        ' btnSetTime copies the 5:00 to the clock, and then both screens show it.
        oControl.tsPeriodTime.Time = New TimeSpan(0, 5, 0)
        Assert.Equal("30:00", Board.ledtPeriodTime.Text)
        oControl.btnSetTime.PerformClick()
        Assert.Equal({"5:00", "5:00"}, {Board.ledtPeriodTime.Text, oControl.ledtPeriodTime.Text})
    End Sub

    <Fact>
    Public Sub PenaltyListEditsAndDeletesTheSelectedPenalty()
        Dim oControl = NewBoardWithController()
        ' Three visitor penalties give three rows in the visitor list and none in the home list,
        ' so each team keeps its own list.
        oControl.btnNewPenaltyVisitor.PerformClick()
        oControl.btnNewPenaltyVisitor.PerformClick()
        oControl.btnNewPenaltyVisitor.PerformClick()
        Assert.Equal(3, oControl.dgvPenaltyListVisitor.Rows.Count)
        Assert.Equal(0, oControl.dgvPenaltyListHome.Rows.Count)

        ' The selected row, not the first one, is the one edited. Row 1 loads its default 2:00
        ' into the editor, and the saved 0:45 appears in the second penalty slot and in the grid,
        ' while slot 1 keeps 2:00.
        oControl.dgvPenaltyListVisitor.CurrentCell = oControl.dgvPenaltyListVisitor.Rows(1).Cells(1)
        oControl.btnEditPenaltyVisitor.PerformClick()
        Assert.Equal(New TimeSpan(0, 2, 0), oControl.tsPenaltyEditTime.Time)
        oControl.tsPenaltyEditTime.Time = New TimeSpan(0, 0, 45)
        oControl.btnPenaltyEditSave.PerformClick()
        Assert.Equal({"2:00", "0:45"}, {Board.ledtPenaltyTimeVisitor1.Text, oControl.ledtPenaltyTimeVisitor2.Text})
        Assert.Equal("0:45", oControl.dgvPenaltyListVisitor.Rows(1).Cells(1).Value)

        ' Deleting row 0 moves the remaining penalties up in list order. The 0:45 penalty moves to
        ' slot 1 and the third penalty's 2:00 fills slot 2.
        oControl.dgvPenaltyListVisitor.CurrentCell = oControl.dgvPenaltyListVisitor.Rows(0).Cells(1)
        oControl.btnDeletePenaltyVisitor.PerformClick()
        Assert.Equal(2, oControl.dgvPenaltyListVisitor.Rows.Count)
        Assert.Equal({"0:45", "2:00"}, {Board.ledtPenaltyTimeVisitor1.Text, Board.ledtPenaltyTimeVisitor2.Text})
    End Sub

    <Fact>
    Public Sub ArrowKeysOnTheControlScreenReachTheScoreboard()
        Dim oControl = NewBoardWithController()
        ' The arrow keys still reach the highlight while a button on the control screen has focus.
        ' The first Right lands on the home score, and Up raises that value on both screens.
        oControl.btnHelp.Focus()
        Press(oControl, Keys.Right)
        Assert.Same(oControl.lednScoreHome, oControl.MyHighlight.Element)
        Press(oControl, Keys.Up)
        Assert.Equal({1L, 1L}, {Board.lednScoreHome.Value, oControl.lednScoreHome.Value})
        ' Keys bound in SBOptions work from the control screen too. Clear zeroes the highlighted
        ' value, and PeriodPlus1 takes the scoreboard's period from 1 to 2.
        Press(oControl, SBOptions.Key("Clear"))
        Assert.Equal({0L, 0L}, {Board.lednScoreHome.Value, oControl.lednScoreHome.Value})
        Press(oControl, SBOptions.Key("PeriodPlus1"))
        Assert.Equal(2L, Board.lednPeriod.Value)
        ' The highlight is expected to hide once focus moves to the Options button.
        oControl.btnOptions.Focus()
        Assert.False(oControl.MyHighlight.Visible)
    End Sub

    <Fact>
    Public Sub OptionsApplyToBothScreens()
        Dim oControl = NewBoardWithController()
        ' The options are changed in SBOptions and applied only through the scoreboard.
        ' ApplyOptions must still restyle the control screen's digits and button and label texts,
        ' and the control screen is expected to end up not visible.
        SBOptions.Color("Scores") = Color.Lime
        SBOptions.Text("Exit") = "Quit"
        SBOptions.Text("TeamNameVisitor") = "Sharks"
        Board.ApplyOptions()
        Assert.Equal({Color.Lime, Color.Lime}, {Board.lednScoreHome.ForeColor, oControl.lednScoreHome.ForeColor})
        Assert.Equal({"Quit", "Sharks"}, {oControl.btnExit.Text, oControl.lblTeamNameVisitor.Text})
        Assert.False(oControl.Visible)
    End Sub

    <Fact>
    Public Sub ExitAsksAndEndsTheProgram()
        Dim oControl = NewBoardWithController()
        Dim oBoard As frmScoreboard = Board
        ' The reply Yes is set up before Exit asks for confirmation. Pump then gives the close
        ' time to run through the message loop, after which both forms must be disposed.
        Answer(DialogResult.Yes)
        oControl.btnExit.PerformClick()
        Pump(300)
        Assert.Equal({True, True}, {oControl.IsDisposed, oBoard.IsDisposed})
    End Sub

End Class
