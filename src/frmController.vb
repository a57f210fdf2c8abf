' Serves as the operator's control window for the scoreboard: nearly every button, shape click and
' key press is forwarded to a matching method on frmScoreboard, and the handlers here only pass
' the request on. Load records the designed layout with Stretch, restores the saved window
' placement and groups controls into TextAutoSize sets. Each later resize stretches the controls
' under a redraw cover, then refreshes those sets' fonts. Arrow keys are made input keys in
' PreviewKeyDown so they reach KeyDown and go on to frmScoreboard. Enter handlers move MyHighlight
' onto the focused LED display, or clear it for any other control.
Partial Friend Class frmController

    'Local definitions
    '-----------------
    Private Const cWindowName As String = "Control"


    'Local variables
    '---------------
    Private m_oStretch As MD.Common.Stretch
    ''' <summary>
    ''' Created in Load, saved in FormClosed and toggled by F11. It stays Nothing until Load runs,
    ''' which is why FormClosed checks it first.
    ''' </summary>
    Private m_oWindowState As MD.Common.WindowState
    ''' <summary>
    ''' Built with this form at field initialisation, so it exists before any SizeChanged event,
    ''' unlike m_oStretch.
    ''' </summary>
    Private m_oCover As New MD.Common.RedrawCover(Me)

    Private m_iListViewColsHome As Integer()
    Private m_iListViewColsVisitor As Integer()
    Private m_Stretching As Boolean

    ''' <summary>
    ''' Each TextAutoSize field groups controls whose fonts are sized together. All of them stay
    ''' Nothing until Load, and SizeChanged tests tasTeamNames before refreshing any of them.
    ''' </summary>
    Private tasTeamNames As MD.Common.TextAutoSize
    Private tasPenaltyIndicators As MD.Common.TextAutoSize
    Private tasGoals As MD.Common.TextAutoSize
    Private tasPeriod As MD.Common.TextAutoSize
    Private tasClock As MD.Common.TextAutoSize
    Private tasPenalties As MD.Common.TextAutoSize
    Private tasBottom As MD.Common.TextAutoSize

#Region "Score and Period Control Eevents"

    ''' <summary>
    ''' Like the other click handlers in this region, this only forwards to frmScoreboard; the clock
    ''' logic lives there.
    ''' </summary>
    Private Sub btnStartStopPeriodClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStopPeriodClock.Click
        frmScoreboard.PeriodClockStartStop()
    End Sub
    ''' <summary>
    ''' The prompt variant is used here, so frmScoreboard may ask for confirmation before the reset
    ''' happens.
    ''' </summary>
    Private Sub btnResetClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetClock.Click
        frmScoreboard.PeriodClockResetWithPrompt()
    End Sub

    Private Sub btnSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTime.Click
        ' Writes the picker's value straight into the scoreboard's hPeriodTime instead of calling
        ' a frmScoreboard method, so any checks must sit in the Time property itself.
        frmScoreboard.hPeriodTime.Time = tsPeriodTime.Time
    End Sub


    Private Sub btnScoreHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomePlus1.Click
        frmScoreboard.ScoreHomePlus1()
    End Sub
    Private Sub btnPeriodPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodPlus1.Click
        frmScoreboard.PeriodPlus1()
    End Sub
    Private Sub btnPeriodMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodMinus1.Click
        frmScoreboard.PeriodMinus1()
    End Sub
    Private Sub btnScoreVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorPlus1.Click
        frmScoreboard.ScoreVisitorPlus1()
    End Sub

#End Region


#Region "General Form and Key Events"

    ''' <summary>
    ''' Runs after closing has not been cancelled, so the window placement is stored only for a
    ''' close that really happens.
    ''' </summary>
    Private Sub frmController_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Guards against a close that comes before Load has created the window state object.
        If m_oWindowState IsNot Nothing Then
            m_oWindowState.Save()
        End If

    End Sub
    Private Sub frmController_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The closing args go to frmScoreboard, so the scoreboard decides how the application
        ' shuts down. Because FormClosingEventArgs carries Cancel, it can also keep this window
        ' open.
        frmScoreboard.CloseScoreboard(e)
    End Sub
    Private Sub frmController_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Make sure that arrow keys do not change the time components.
        Select Case e.KeyCode
            ' Only Left and Right are held back, and only while a TextBox or TimeSelect has focus,
            ' so the caret or time component can move. Up and Down are still forwarded even then.
            Case Keys.Left, Keys.Right
                If ActiveControlIsInputField() Then
                    Return
                End If
        End Select


        '*** If you need to add controls here, make sure that the Enter event of 
        '*** the control scoring the right to produce the orange box appears smooth
        '*** and that it does not flash white. The omit the KeyPreview property
        '*** ArrowKeys_PreviewKeyDown() prevents this.

        Select Case e.KeyCode
            Case Keys.F11
                ' F11 is handled here and is not forwarded, so it toggles only this window's
                ' full-screen state.
                m_oWindowState.FlipFullScreen()
                ' The layout changes when the window toggles, so the highlight is reset with the
                ' same call that SizeChanged makes.
                MyHighlight.SelectedElement(Nothing, False)
            Case Else
                ' Every other key, including Left and Right when no input field has focus, is
                ' passed to the scoreboard's own key handler with this form as sender.
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
        End Select

    End Sub
    ''' <summary>
    ''' Used by KeyDown to tell text-entry controls apart from buttons and shapes. Any other active
    ''' control, or none, yields False.
    ''' </summary>
    Private Function ActiveControlIsInputField() As Boolean
        Dim oActive As Object = Me.ActiveControl
        If TypeOf oActive Is System.Windows.Forms.TextBox Then
            Return True
        End If
        If TypeOf oActive Is MD.Options.TimeSelect Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Key releases are forwarded with no filtering, so a key held back in KeyDown still sends its
    ''' KeyUp to frmScoreboard.
    ''' </summary>
    Private Sub frmController_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        frmScoreboard.frmScoreboard_KeyUp(sender, e)
    End Sub
    Private Sub frmController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Register the controls on the Controller Screen
        '----------------------------------------------
        m_oStretch = New MD.Common.Stretch(Me, Nothing)
        ' Records the designed positions and sizes before anything can resize the window. Each
        ' later StretchProps call scales from these recorded values.
        m_oStretch.RecordProps()


        'If called from frmScoreboard
        'Save the state of the window and move it
        '----------------------------------------------
        m_oWindowState = New MD.Common.WindowState("Handball Scoreboard Pro", cWindowName, Me)

        ' Happens after RecordProps on purpose: restoring a saved size raises SizeChanged, and by
        ' then m_oStretch is ready to stretch from the recorded layout.
        If SaveWindowState() Then m_oWindowState.Load()

        'If called from frmScoreboard
        '----------------------------
        'tasTeamNames is used by frmScoreboard. Do not change it here
        tasTeamNames = New MD.Common.TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)
        ' The groups are created after the window state is restored. A SizeChanged raised during
        ' that restore therefore finds tasTeamNames still Nothing and skips the font refresh.
        tasPenaltyIndicators = New MD.Common.TextAutoSize(False, lblPenaltyIndicatorsHome, lblPenaltyIndicatorsVisitor)
        tasGoals = New MD.Common.TextAutoSize(False, lblGoalHome, lblGoalVisitor)
        tasPeriod = New MD.Common.TextAutoSize(False, lblPeriod, lblFoulsHome, lblFoulsVisitor)
        ' One group per screen area, so buttons of one row share a font size while areas of other
        ' sizes keep their own.
        tasClock = New MD.Common.TextAutoSize(False, btnGameClock, btnHorn, btnBuzzer, btnSetTime, btnTimeOut, btnStartStopAllClocks, btnResetClock)
        tasPenalties = New MD.Common.TextAutoSize(False, btnNewPenaltyHome, btnNewPenaltyVisitor, btnEditPenaltyHome, btnEditPenaltyVisitor, btnDeletePenaltyHome, btnDeletePenaltyVisitor, btnPenaltyEditSave)
        tasBottom = New MD.Common.TextAutoSize(False, btnHelp, btnOptions, btnNewGame, btnExit)

    End Sub
    ''' <summary>
    ''' Resizes arrive both from the user and from m_oWindowState (restore, F11). Each of them goes
    ''' through the same stretch-then-refresh sequence.
    ''' </summary>
    Private Sub frmController_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' SizeChanged can be raised before Load has created m_oStretch, and nothing is done until
        ' then.
        If Not IsNothing(m_oStretch) Then

            ' The cover hides the form while StretchProps moves and resizes every control, and it
            ' is removed only after the whole layout has changed.
            m_oCover.Cover()

            m_oStretch.StretchProps(Nothing)

            m_oCover.Uncover()

            ' Called after the stretch so the highlight is redrawn against the controls' new
            ' bounds.
            MyHighlight.SelectedElement(Nothing, False)

            'tasTeamNames does not exist when this event is fired for the first time
            'for some reason. The team names are refreshed with the rest so that a long
            'name still fits; the fonts do not change the highlight box, which stays the
            'outline box that HighlightElement_Enter asks for (the solid box is frmScoreboard's)
            If IsNothing(tasTeamNames) = False Then
                ' Fonts are refreshed after the controls have their new sizes, since each group's
                ' font is fitted to its controls' current bounds.
                tasTeamNames.RefreshFont()
                tasPenaltyIndicators.RefreshFont()
                tasGoals.RefreshFont()
                tasPeriod.RefreshFont()
                tasClock.RefreshFont()
                tasPenalties.RefreshFont()
                tasBottom.RefreshFont()
            End If

        End If


    End Sub


#End Region

    ''' <summary>
    ''' The home goal shape maps to GoalLeft and the visitor goal shape to GoalRight.
    ''' </summary>
    Private Sub shpGoalHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalHome.Click
        frmScoreboard.GoalLeft()
    End Sub

    Private Sub shpGoalVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalVisitor.Click
        frmScoreboard.GoalRight()
    End Sub

    ''' <summary>
    ''' Unlike btnStartStopPeriodClock, this asks frmScoreboard to start or stop all clocks
    ''' together.
    ''' </summary>
    Private Sub btnStartStopAllClocks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStopAllClocks.Click
        frmScoreboard.AllClocksStartStop()
    End Sub

    Private Sub shpInner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpInner.Click
        'Always revert to clickable box
        MyHighlight.SelectedElement(Nothing, True)
    End Sub

    ''' <summary>
    ''' The minus handlers pair with the plus handlers above and also leave every limit, such as a
    ''' score below zero, to frmScoreboard.
    ''' </summary>
    Private Sub btnScoreHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomeMinus1.Click
        frmScoreboard.ScoreHomeMinus1()
    End Sub

    Private Sub btnScoreVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorMinus1.Click
        frmScoreboard.ScoreVisitorMinus1()
    End Sub

    'Normally the arrow keys change the time settings on tsPeriodTime
    '(DateTimePicker) when tsPeriodTime has the focus. You need to
    'dismiss this event using the PreviewKeyDown event instead
    'to allow for sending key events to frmScorebaord below
    '(As explained in the KeyPreview documentation and in the
    'PreviewKeyDown event documentation).
    '
    'Unfortunately, the tab stops of the controls on the controller screen
    'are ridge when the focus is on a button. There is a highlight box
    'that appears around the control which has the focus and is pinkish.
    'To remove it, just add hadnlers that handle this event for each 
    'button. Do not call frmScoreboard.frmScoreboard_KeyDown(). This
    'will interupt the ability to change focus by using the keys and 
    'it would make no sense that the time of a button can be changed.
    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
    Handles Me.PreviewKeyDown, shpInner.PreviewKeyDown, btnScoreHomePlus1.PreviewKeyDown, btnScoreVisitorPlus1.PreviewKeyDown, _
    btnPeriodPlus1.PreviewKeyDown, btnPeriodMinus1.PreviewKeyDown, btnStartStopPeriodClock.PreviewKeyDown, shpGoalHome.PreviewKeyDown, shpGoalVisitor.PreviewKeyDown, shpPenaltyIndicatorVisitor1.PreviewKeyDown, shpPenaltyIndicatorVisitor2.PreviewKeyDown, shpPenaltyIndicatorHome1.PreviewKeyDown, shpPenaltyIndicatorHome2.PreviewKeyDown, ShapeContainer1.PreviewKeyDown, btnResetClock.PreviewKeyDown, btnSetTime.PreviewKeyDown, btnPenaltyEditSave.PreviewKeyDown, btnNewPenaltyHome.PreviewKeyDown, btnEditPenaltyHome.PreviewKeyDown, btnDeletePenaltyHome.PreviewKeyDown, btnNewPenaltyVisitor.PreviewKeyDown, btnEditPenaltyVisitor.PreviewKeyDown, btnDeletePenaltyVisitor.PreviewKeyDown, btnStartStopAllClocks.PreviewKeyDown, btnScoreHomeMinus1.PreviewKeyDown, btnScoreVisitorMinus1.PreviewKeyDown, btnExit.PreviewKeyDown, btnOptions.PreviewKeyDown, btnHelp.PreviewKeyDown, btnNewGame.PreviewKeyDown, btnHorn.PreviewKeyDown, btnBuzzer.PreviewKeyDown, btnGameClock.PreviewKeyDown, btnTimeOut.PreviewKeyDown, btnFoulsHomeMinus1.PreviewKeyDown, btnFoulsHomePlus1.PreviewKeyDown, btnFoulsVisitorMinus1.PreviewKeyDown, btnFoulsVisitorPlus1.PreviewKeyDown, shpOuter.PreviewKeyDown
        ' Setting IsInputKey keeps WinForms from spending arrow keys on focus navigation, so they
        ' reach the KeyDown path and frmScoreboard. Other keys are left untouched.
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                e.IsInputKey = True
        End Select
    End Sub
    ''' <summary>
    ''' Covers tsPeriodTime, tsPenaltyEditTime and every button and shape, meaning each focusable
    ''' non-LED control. Moving focus onto any of them clears the highlight set by
    ''' HighlightElement_Enter.
    ''' </summary>
    Private Sub HighlightNothing_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsPeriodTime.Enter, shpInner.Enter, shpGoalHome.Enter, shpGoalVisitor.Enter, shpPenaltyIndicatorHome1.Enter, shpPenaltyIndicatorHome2.Enter, shpPenaltyIndicatorVisitor1.Enter, shpPenaltyIndicatorVisitor2.Enter, ShapeContainer1.Enter, btnResetClock.Enter, btnSetTime.Enter, btnPenaltyEditSave.Enter, btnNewPenaltyHome.Enter, btnEditPenaltyHome.Enter, btnDeletePenaltyHome.Enter, btnNewPenaltyVisitor.Enter, btnEditPenaltyVisitor.Enter, btnDeletePenaltyVisitor.Enter, btnStartStopAllClocks.Enter, btnScoreHomeMinus1.Enter, btnScoreVisitorMinus1.Enter, btnExit.Enter, btnOptions.Enter, btnHelp.Enter, btnNewGame.Enter, btnHorn.Enter, btnBuzzer.Enter, btnGameClock.Enter, btnTimeOut.Enter, btnFoulsHomeMinus1.Enter, btnFoulsHomePlus1.Enter, btnFoulsVisitorMinus1.Enter, btnFoulsVisitorPlus1.Enter, btnScoreHomePlus1.Enter, btnScoreVisitorPlus1.Enter, btnPeriodPlus1.Enter, btnPeriodMinus1.Enter, btnStartStopPeriodClock.Enter, shpOuter.Enter, tsPenaltyEditTime.Enter
        MyHighlight.SelectNothing()
    End Sub
    ''' <summary>
    ''' Covers only the LED displays. Tabbing or clicking onto one highlights it, and moving on to
    ''' any other control clears it through HighlightNothing_Enter.
    ''' </summary>
    Private Sub HighlightElement_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lednScoreHome.Enter, lednScoreVisitor.Enter, ledtPeriodTime.Enter, lednFoulsHome.Enter, lednFoulsVisitor.Enter, lednPeriod.Enter, ledtPenaltyTimeHome1.Enter, ledtPenaltyTimeHome2.Enter, ledtPenaltyTimeVisitor1.Enter, ledtPenaltyTimeVisitor2.Enter
        ' The sender is always one of the LED controls listed in Handles, so the cast to Control
        ' holds.
        MyHighlight.SelectedElement(CType(sender, Control), False)
    End Sub


    ''' <summary>
    ''' Closing goes through FormClosing, so frmScoreboard still decides how to shut down.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Both goal labels share one handler and clear the goal selection, while the goal shapes
    ''' choose a side.
    ''' </summary>
    Private Sub GoalLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGoalVisitor.Click, lblGoalHome.Click
        frmScoreboard.GoalNone()
    End Sub


    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmScoreboard.ShowHelp()
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmScoreboard.ShowOptions()
    End Sub

    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
        frmScoreboard.NewGameWithPrompt()
    End Sub

    ''' <summary>
    ''' Runs when WinForms scales the form. The shapes in ShapeContainer1 are scaled by the same
    ''' factor before the base class scales the ordinary controls.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal specified As System.Windows.Forms.BoundsSpecified)
        MD.Common.CommonFunctions.ScaleShapes(Me.ShapeContainer1, factor, specified)
        MyBase.ScaleControl(factor, specified)
    End Sub

    Private Sub btnHorn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHorn.Click

    End Sub

    ''' <summary>
    ''' The horn sounds only while the mouse button is held: MouseDown starts it and MouseUp on the
    ''' same button stops it.
    ''' </summary>
    Private Sub btnHorn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseDown
        frmScoreboard.HornStart()
    End Sub

    Private Sub btnHorn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseUp
        frmScoreboard.HornStop()
    End Sub

    ''' <summary>
    ''' The buzzer works like the horn, starting on MouseDown and stopping on MouseUp.
    ''' </summary>
    Private Sub btnBuzzer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseDown
        frmScoreboard.BuzzerStart()
    End Sub

    Private Sub btnBuzzer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseUp
        frmScoreboard.BuzzerStop()
    End Sub

    ''' <summary>
    ''' Each click asks frmScoreboard to switch the game clock. Which state follows is up to
    ''' frmScoreboard.
    ''' </summary>
    Private Sub btnGameClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGameClock.Click
        frmScoreboard.GameClockSwitch()
    End Sub


    Private Sub btnTimeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeOut.Click
        frmScoreboard.TimeOutPressed()
    End Sub

    ''' <summary>
    ''' Adds a penalty for the home team with the default time. The visitor handler below does the
    ''' same for the other side.
    ''' </summary>
    Private Sub btnNewPenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPenaltyHome.Click
        frmScoreboard.AddPenaltyWithDefaultTimeHome()
    End Sub

    Private Sub btnNewPenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPenaltyVisitor.Click
        frmScoreboard.AddPenaltyWithDefaultTimeVisitor()
    End Sub

    Private Sub btnEditPenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPenaltyHome.Click
        ' The selected penalty's remaining time goes into tsPenaltyEditTime; Save writes it back.
        frmScoreboard.PenaltyEditSelected(True)
    End Sub

    ''' <summary>
    ''' The Boolean picks the team in the edit and delete calls: True from the home buttons and
    ''' False from the visitor buttons.
    ''' </summary>
    Private Sub btnEditPenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPenaltyVisitor.Click
        frmScoreboard.PenaltyEditSelected(False)
    End Sub

    ''' <summary>
    ''' Completes the edit started by either Edit button, so PenaltyEditSelected has to run first to
    ''' fill the edit time.
    ''' </summary>
    Private Sub btnPenaltyEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPenaltyEditSave.Click
        frmScoreboard.PenaltyEditSave()
    End Sub

    ''' <summary>
    ''' Deletes the penalty selected for the home side, and only on frmScoreboard, where the penalty
    ''' data is kept.
    ''' </summary>
    Private Sub btnDeletePenaltyHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePenaltyHome.Click
        frmScoreboard.PenaltyDeleteSelected(True)
    End Sub

    Private Sub btnDeletePenaltyVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePenaltyVisitor.Click
        frmScoreboard.PenaltyDeleteSelected(False)
    End Sub

    ''' <summary>
    ''' The foul buttons work like the score buttons: each click moves the count by one through
    ''' frmScoreboard.
    ''' </summary>
    Private Sub btnFoulsHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoulsHomePlus1.Click
        frmScoreboard.FoulsHomePlus1()
    End Sub

    Private Sub btnFoulsHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoulsHomeMinus1.Click
        frmScoreboard.FoulsHomeMinus1()
    End Sub

    Private Sub btnFoulsVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoulsVisitorPlus1.Click
        frmScoreboard.FoulsVisitorPlus1()
    End Sub

    ''' <summary>
    ''' As with the other minus buttons, the lower bound on fouls is left to frmScoreboard.
    ''' </summary>
    Private Sub btnFoulsVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoulsVisitorMinus1.Click
        frmScoreboard.FoulsVisitorMinus1()
    End Sub

End Class
