' Runs an options dialog that edits a private copy of the global SBOptions and writes it back only
' when the user confirms. On load, the form copies SBOptions into PageOptionStore and fills every
' control from it. Key, color, sound and text controls are tied to option names through four
' transfer helpers that share PageOptionStore. Other controls are filled directly and write back
' through their own change handlers. FormClosed copies the edited store into SBOptions and saves
' it to the registry only when DialogResult is OK, so Cancel discards every change.
Imports GALRARIX

Friend Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Working copy of the options; every handler on this form reads and writes this store, never
    ''' SBOptions directly.
    ''' </summary>
    Private PageOptionStore As New Options.OptionStore
    ''' <summary>
    ''' Field initializers run in declaration order, so PageOptionStore already exists when it is
    ''' passed to KeyT and the three transfers below, and all four share that one store.
    ''' </summary>
    Private KeyT As New Options.KeyTransfer(PageOptionStore)
    Private ColorT As New Options.ColorTransfer(PageOptionStore)
    Private SoundT As New Options.SoundTransfer(PageOptionStore)
    Private TextT As New Options.TextTransfer(PageOptionStore)

    'Form Life:

    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Load Options from saved options (in modScoreboard)
        'Save changes to modScoreboard if OK is clicked
        'Use local options until OK is clicked

        '----------------
        'Get defaults and save to local object
        '----------------
        PageOptionStore.Copy(SBOptions)

        ' Each selector control is paired with the option name it edits, so the names must match
        ' the ones the store holds. The same name, such as Buzzer or Horn, also appears in the
        ' sound and text groups, but each group has its own transfer object.
        KeyT.AddKeySelect(ksStartStopAllClocks, "StartStopAllClocks")
        KeyT.AddKeySelect(ksStartStopPenaltyClock, "StartStopPenaltyClock")
        KeyT.AddKeySelect(ksResetClock, "ResetClock")
        KeyT.AddKeySelect(ksGameClockSwitch, "GameClockSwitch")
        KeyT.AddKeySelect(ksBuzzer, "Buzzer")
        KeyT.AddKeySelect(ksHorn, "Horn")
        KeyT.AddKeySelect(ksHomeScorePlus1, "HomeScorePlus1")
        KeyT.AddKeySelect(ksVisitorScorePlus1, "VisitorScorePlus1")
        KeyT.AddKeySelect(ksPeriodPlus1, "PeriodPlus1")
        KeyT.AddKeySelect(ksNewGame, "NewGame")
        KeyT.AddKeySelect(ksClear, "Clear")
        KeyT.AddKeySelect(ksTimeOut, "TimeOut")
        ' Called only after all twelve key selectors are registered with KeyT.
        KeyT.LoadFromStore("")

        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ColorT.AddColorSelect(csNumberBackground, "NumberBackground")
        ColorT.AddColorSelect(csPeriod, "Period")
        ColorT.AddColorSelect(csScores, "Scores")
        ColorT.AddColorSelect(csFouls, "Fouls")
        ColorT.AddColorSelect(csHomeTeam, "HomeTeam")
        ColorT.AddColorSelect(csVisitorTeam, "VisitorTeam")
        ColorT.AddColorSelect(csPenaltyTime, "PenaltyTime")
        ColorT.AddColorSelect(csText, "Text")
        ColorT.AddColorSelect(csBorders, "Borders")
        ColorT.AddColorSelect(csPeriodTime, "PeriodTime")
        ColorT.AddColorSelect(csPenaltyLights, "PenaltyLights")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ' Called only after all thirteen color selectors are registered with ColorT.
        ColorT.LoadFromStore("")

        'Thickness
        udSelectedThickness.Value = PageOptionStore.Text("SelectedThickness")

        'Teams
        tsTeamNameHome.Text = PageOptionStore.Text("TeamNameHome")
        ' Setting Text raises TextChanged, whose handler writes the same value straight back to
        ' PageOptionStore, so loading leaves the store unchanged.
        tsTeamNameVisitor.Text = PageOptionStore.Text("TeamNameVisitor")
        psTeamLogoHome.Picture = PageOptionStore.Picture("TeamLogoHome")
        psTeamLogoVisitor.Picture = PageOptionStore.Picture("TeamLogoVisitor")

        'Sounds
        With SoundT
            ' Six sound selectors are registered, then loaded from the store once registration is
            ' done.
            .AddSoundSelect(ssBuzzer, "Buzzer")
            .AddSoundSelect(ssHorn, "Horn")
            .AddSoundSelect(ssEndOfPeriod, "EndOfPeriod")
            .AddSoundSelect(ssStartOfTimeout, "StartOfTimeOut")
            .AddSoundSelect(ssTimeoutTimeRemaining, "TimeOutTimeRemaining")
            .AddSoundSelect(ssEndOfTimeout, "EndOfTimeOut")
            .LoadFromStore("")
        End With

        'Text
        With TextT
            ' Eighteen text selectors are registered before the single LoadFromStore call that
            ' closes the block.
            .AddTextSelect(tsPenalty, "Penalty")
            .AddTextSelect(tsPeriodHalf, "PeriodHalf")
            .AddTextSelect(tsFouls, "Fouls")
            .AddTextSelect(tsGameClock, "GameClock")
            .AddTextSelect(tsHorn, "Horn")
            .AddTextSelect(tsBuzzer, "Buzzer")
            .AddTextSelect(tsSet, "Set")
            .AddTextSelect(tsStartStopAllClocks, "StartStopAllClocks")
            .AddTextSelect(tsResetClock, "ResetClock")
            .AddTextSelect(tsTimeout, "Timeout")
            .AddTextSelect(tsNewPenalty, "NewPenalty")
            .AddTextSelect(tsEditSelected, "EditSelected")
            .AddTextSelect(tsDeleteSelected, "DeleteSelected")
            .AddTextSelect(tsSave, "Save")
            .AddTextSelect(tsHelp, "Help")
            .AddTextSelect(tsOptions, "Options")
            .AddTextSelect(tsNewGame, "NewGame")
            .AddTextSelect(tsExit, "Exit")
            .LoadFromStore("")
        End With

        'Times
        tsPeriodLength.Time = PageOptionStore.Time("PeriodLength")
        tsTimeOutLength.Time = PageOptionStore.Time("TimeOutLength")
        tsTimeOutTimeRemaining.Time = PageOptionStore.Time("TimeOutTimeRemaining")
        tsPenaltyLength.Time = PageOptionStore.Time("PenaltyLength")

        'Direction
        dirClockDirection.ClockDirectionSetting = PageOptionStore.ClockDirection("ClockDirection")

        'Show control screen
        chkShowControlScreen.CheckState = PageOptionStore.Text("ShowControlScreen")

        'Sync Penalties
        chkSyncPenaltiesToPeriodClock.CheckState = PageOptionStore.Text("SyncPenaltiesToPeriodClock")
        ' Check states are kept as numeric text. The string converts implicitly to CheckState, so
        ' "1" gives Checked and "0" gives Unchecked, matching what CStr(CheckState) writes in the
        ' handlers below.
        chkAutoStartPenaltiesWhenPeriodClockRunning.CheckState = PageOptionStore.Text("AutoStartPenaltiesWhenPeriodClockRunning")

        'Save Window State
        chkSaveWindowState.CheckState = PageOptionStore.Text("SaveWindowState")

        'Show team
        If Val(PageOptionStore.Text("ShowFouls")) = 1 Then rbShowTeamFouls.Checked = True Else rbShowTeamPictures.Checked = True

        'Digit type
        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")

    End Sub

    ''' <summary>
    ''' Runs however the form closes, including OK, Cancel or the window's close box. Only the OK
    ''' result reaches the copy below.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Copying the whole store means every field edited on the page, including ones reset to
        ' defaults, replaces the matching value in SBOptions in one step.
        If Me.DialogResult = DialogResult.OK Then
            'Copy the local options to SBOptions (in Scoreboard) and save them
            SBOptions.Copy(PageOptionStore)
            ' Persists the options under this application name, so the next session starts from
            ' them.
            SBOptions.SaveToRegistry("Handball Scoreboard Pro")
        End If

        ' Disposing after the result has been acted on releases the form and its controls, so this
        ' instance cannot be shown again.
        Me.Dispose()

    End Sub

    'Page Event Handlers:
    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click

        'Select the correct dialog result
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        'Close form
        Me.Close()

    End Sub

    ''' <summary>
    ''' FormClosed reads this DialogResult to decide whether to commit, so it must be set before
    ''' Close.
    ''' </summary>
    Private Sub btnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOk.Click

        'Select the correct dialog result
        Me.DialogResult = Windows.Forms.DialogResult.OK

        'Close form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets only the key group through KeyT. Colors, text, times and other settings keep their
    ''' current values.
    ''' </summary>
    Private Sub btnResetKeys_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnResetKeys.Click

        Dim iResponse As Short

        'Ask
        iResponse = MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset All Keys?")

        'Action
        If iResponse = MsgBoxResult.Yes Then
            ' Runs only when the user answers Yes; No leaves the keys untouched.
            KeyT.LoadFromDefaults("")
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation first, then resets only the color selectors registered with ColorT.
    ''' </summary>
    Private Sub btnResetColors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnResetColors.Click

        Dim iResponse As Short

        'Ask
        iResponse = MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset All Colors?")

        'Action
        If iResponse = MsgBoxResult.Yes Then
            ColorT.LoadFromDefaults("")
        End If
    End Sub

    ''' <summary>
    ''' NumericUpDown.Value is Decimal, so a value of 3 is stored as the text "3" and converts back
    ''' implicitly when the form loads.
    ''' </summary>
    Private Sub udSelectedThickness_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles udSelectedThickness.ValueChanged

        'Set the local PageOptionStore
        'Selected thickness used to keep track of selected element and display
        'the thickness (since displaying in picture is impractical)
        PageOptionStore.Text("SelectedThickness") = CStr(udSelectedThickness.Value)

    End Sub

    ''' <summary>
    ''' Fires on every keystroke, so the store always holds the box's current text.
    ''' </summary>
    Private Sub tsTeamNameHome_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tsTeamNameHome.TextChanged

        'Set the local PageOptionStore
        'Home Team Text
        PageOptionStore.Text("TeamNameHome") = tsTeamNameHome.Text

    End Sub

    ''' <summary>
    ''' Writes the visitor name into the working store on every change, just like the home name
    ''' handler.
    ''' </summary>
    Private Sub tsTeamNameVisitor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tsTeamNameVisitor.TextChanged

        'Set the local PageOptionStore
        'Visitor Team Text
        PageOptionStore.Text("TeamNameVisitor") = tsTeamNameVisitor.Text

    End Sub

    ''' <summary>
    ''' The picture control reports the new value as a string, which is stored as-is under
    ''' TeamLogoHome.
    ''' </summary>
    Private Sub psTeamLogoHome_PictureChanged(ByRef sender As Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoHome.PictureChanged

        'Set the local PageOptionStore
        PageOptionStore.Picture("TeamLogoHome") = NewPicture

    End Sub

    ''' <summary>
    ''' Stores the visitor logo string reported by the picture control under TeamLogoVisitor.
    ''' </summary>
    Private Sub psTeamLogoVisitor_PictureChanged(ByRef sender As Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoVisitor.PictureChanged

        'Set the local PageOptionStore
        PageOptionStore.Picture("TeamLogoVisitor") = NewPicture

    End Sub

    ''' <summary>
    ''' Stores the LED digit type chosen in the selector control.
    ''' </summary>
    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As Options.DigitTypeSelect, ByVal NewSetting As LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged

        PageOptionStore.DigitType("DigitType") = NewSetting

    End Sub

    ''' <summary>
    ''' Stores the TimeSpan exactly as the time selector reports it.
    ''' </summary>
    Private Sub tsPeriodLength_TimeChanged(ByRef sender As Options.TimeSelect, ByVal NewTime As TimeSpan) Handles tsPeriodLength.TimeChanged

        'Set the local PageOptionStore
        PageOptionStore.Time("PeriodLength") = NewTime

    End Sub

    ''' <summary>
    ''' Uses Click rather than CheckStateChanged, so the feature check runs only when the user
    ''' clicks the box. The CheckState assignment in the load handler does not raise Click.
    ''' </summary>
    Private Sub chkShowControlScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkShowControlScreen.Click

        ' The feature check runs only when the box has just become checked. If it returns Disable,
        ' the box is unchecked again before storing, so the store receives "0" instead of "1".
        If chkShowControlScreen.CheckState = CheckState.Checked AndAlso MyReg.FeatureEnable(Registration.RegMain.Features.ControlScreen, "Control Screen") = Registration.RegMain.FeatureStateReturn.Disable Then
            chkShowControlScreen.CheckState = CheckState.Unchecked
        End If

        'Set the local PageOptionStore
        PageOptionStore.Text("ShowControlScreen") = CStr(chkShowControlScreen.CheckState)

    End Sub

    ''' <summary>
    ''' Stores the count direction chosen in the clock direction control.
    ''' </summary>
    Private Sub dirClockDirection_ClockDirectionChanged(ByRef sender As Options.ClockDirectionSelect, ByVal NewSetting As Timing.TimeKeeper.CountDirectionEnum) Handles dirClockDirection.ClockDirectionChanged

        'Set the local PageOptionStore
        PageOptionStore.ClockDirection("ClockDirection") = NewSetting

    End Sub

    ''' <summary>
    ''' Prints the dialog's client area in landscape on the printer the user picks.
    ''' </summary>
    Private Sub btnPrintForm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrintForm.Click

        ' Printing is skipped when the print dialog is cancelled.
        If PrintDialog1.ShowDialog(Me) <> DialogResult.Cancel Then
            PrintForm1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Landscape is forced after the user's settings are copied, so it overrides any
            ' orientation picked in the dialog.
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
            PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If

    End Sub

    ''' <summary>
    ''' Like the control screen box, this is stored only on user clicks, but with no feature check.
    ''' </summary>
    Private Sub chkSaveWindowState_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSaveWindowState.Click

        'Set the local PageOptionStore
        PageOptionStore.Text("SaveWindowState") = CStr(chkSaveWindowState.CheckState)

    End Sub

    ''' <summary>
    ''' Stores the time-out length the user picks.
    ''' </summary>
    Private Sub tsTimeOutLength_TimeChanged(ByRef sender As Options.TimeSelect, ByVal NewTime As TimeSpan) Handles tsTimeOutLength.TimeChanged

        'Set the local PageOptionStore
        PageOptionStore.Time("TimeOutLength") = NewTime

    End Sub

    ''' <summary>
    ''' Same confirm-then-reset pattern as keys and colors, applied only to the text selectors in
    ''' TextT.
    ''' </summary>
    Private Sub btnResetAllText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnResetAllText.Click
        Dim iResponse As Short

        'Ask
        iResponse = MsgBox("Are you sure you want to reset all text?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reset All Text?")

        'Action
        If iResponse = MsgBoxResult.Yes Then
            ' Runs only on a Yes answer.
            TextT.LoadFromDefaults("")
        End If
    End Sub

    ''' <summary>
    ''' Stores the time-out remaining time.
    ''' </summary>
    Private Sub tsTimeOutTimeRemaining_TimeChanged(ByRef sender As Options.TimeSelect, ByVal NewTime As TimeSpan) Handles tsTimeOutTimeRemaining.TimeChanged

        'Set the local PageOptionStore
        PageOptionStore.Time("TimeOutTimeRemaining") = NewTime

    End Sub

    ''' <summary>
    ''' Stores the penalty length.
    ''' </summary>
    Private Sub tsPenaltyLength_TimeChanged(ByRef sender As Options.TimeSelect, ByVal NewTime As TimeSpan) Handles tsPenaltyLength.TimeChanged

        'Set the local PageOptionStore
        PageOptionStore.Time("PenaltyLength") = NewTime

    End Sub

    ''' <summary>
    ''' CheckStateChanged also fires when the load handler sets CheckState, which writes the same
    ''' value straight back.
    ''' </summary>
    Private Sub chkSyncPenaltiesToPeriodClock_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSyncPenaltiesToPeriodClock.CheckStateChanged

        'Set the local PageOptionStore
        PageOptionStore.Text("SyncPenaltiesToPeriodClock") = CStr(chkSyncPenaltiesToPeriodClock.CheckState)

    End Sub

    ''' <summary>
    ''' Stores the auto-start penalty box as numeric text, such as "1" for checked.
    ''' </summary>
    Private Sub chkAutoStartPenaltiesWhenPeriodClockRunning_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoStartPenaltiesWhenPeriodClockRunning.CheckStateChanged

        'Set the local PageOptionStore
        PageOptionStore.Text("AutoStartPenaltiesWhenPeriodClockRunning") = CStr(chkAutoStartPenaltiesWhenPeriodClockRunning.CheckState)

    End Sub

    ''' <summary>
    ''' The integer 1 becomes the text "1". Load uses Val on this text, so 1 selects fouls and any
    ''' other value selects pictures.
    ''' </summary>
    Private Sub rbShowTeamFouls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbShowTeamFouls.Click
        If rbShowTeamFouls.Checked Then PageOptionStore.Text("ShowFouls") = 1
    End Sub

    ''' <summary>
    ''' Writes 0 so that the next load selects the team pictures button.
    ''' </summary>
    Private Sub rbShowTeamPictures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbShowTeamPictures.Click
        If rbShowTeamPictures.Checked Then PageOptionStore.Text("ShowFouls") = 0
    End Sub

End Class
