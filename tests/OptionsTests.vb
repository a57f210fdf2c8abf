Imports System.Reflection

''' <summary>
''' The options dialog as the scoreboard opens it: it shows the options, keeps edits only on OK,
''' saves them for the next start, and resets a page to its defaults.
''' </summary>
Public Class OptionsTests
    Implements IDisposable

    ''' <summary>
    ''' OK saves to the registry; the saved options of this user are removed after each test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' False makes a missing key not an error, since tests that end with Cancel never write
        ' one.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & cAppName, False)
    End Sub

    ''' <summary>
    ''' The handler is registered before ShowOptions because the action runs once the dialog shows.
    ''' Each action here ends the dialog by clicking OK or Cancel.
    ''' </summary>
    Private Sub WithOptionsDialog(ByVal oBoard As frmScoreboard, ByVal Act As Action(Of frmOptions))
        WhenDialogShows(Of frmOptions)(Act)
        oBoard.ShowOptions()
    End Sub

    ''' <summary>
    ''' A key pressed in a key box after clicking it.
    ''' </summary>
    Private Sub ChooseKey(ByVal oSelect As MD.Options.KeySelect, ByVal Key As Keys)
        ' Simulates a click on the KeySelect's single inner TextBox through its protected
        ' OnMouseDown, then feeds the key to the protected ProcessCmdKey by reflection with an
        ' empty Message. Single() throws if the control holds more or fewer than one TextBox.
        Raise(oSelect.Controls.OfType(Of TextBox).Single(), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        GetType(MD.Options.KeySelect).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oSelect, {New Message, Key})
    End Sub

    <Fact>
    Public Sub DialogShowsTheOptionsAndCancelKeepsThem()
        ' These options are set before the board loads, so the dialog must show them rather than
        ' defaults. The values are captured before Cancel, and "Bears" must then be discarded.
        Dim oBoard = NewBoard(Sub()
                                  SBOptions.Key("Horn") = Keys.F7
                                  SBOptions.Color("Borders") = Color.Lime
                                  SBOptions.Text("TeamNameHome") = "Lions"
                                  SBOptions.Time("PeriodLength") = New TimeSpan(0, 20, 0)
                                  SBOptions.ClockDirection("ClockDirection") = MD.Timing.TimeKeeper.CountDirectionEnum.Up
                                  SBOptions.DigitType("DigitType") = MD.LED.LEDTypeEnum.Font
                                  SBOptions.Text("ShowFouls") = "1"
                                  SBOptions.Text("SyncPenaltiesToPeriodClock") = CStr(CheckState.Unchecked)
                                  SBOptions.Text("SelectedThickness") = "5"
                              End Sub)
        Dim oShown As Object() = Nothing
        WithOptionsDialog(oBoard, Sub(oOptions)
                                      With oOptions
                                          oShown = {.ksHorn.KeyCode, .csBorders.SelectedColor, .tsTeamNameHome.Text, .tsPeriodLength.Time, .dirClockDirection.ClockDirectionSetting,
                                                    .dsDigitType.DigitTypeSetting, .rbShowTeamFouls.Checked, .chkSyncPenaltiesToPeriodClock.Checked, .udSelectedThickness.Value,
                                                    IO.Path.GetFileName(.ssHorn.Sound), .tsExit.Text}
                                          .tsTeamNameHome.Text = "Bears"
                                          .btnCancel.PerformClick()
                                      End With
                                  End Sub)
        ' 5D is a Decimal because NumericUpDown.Value is Decimal, and Assert.Equal compares the
        ' boxed types. "Horn.wav" and "Exit" are the unchanged default sound file name and exit
        ' text.
        Assert.Equal(New Object() {Keys.F7, Color.Lime, "Lions", New TimeSpan(0, 20, 0), MD.Timing.TimeKeeper.CountDirectionEnum.Up,
                                   MD.LED.LEDTypeEnum.Font, True, False, 5D, "Horn.wav", "Exit"}, oShown)
        Assert.Equal("Lions", SBOptions.Text("TeamNameHome"))
        Assert.Equal("Lions", oBoard.lblTeamNameHome.Text)
    End Sub

    <Fact>
    Public Sub OkAppliesTheEditsAndKeepsThemForTheNextStart()
        Dim oBoard = NewBoard()
        WithOptionsDialog(oBoard, Sub(oOptions)
                                      With oOptions
                                          .tsTeamNameVisitor.Text = "Sharks"
                                          ChooseKey(.ksHorn, Keys.F8)
                                          ' Page 5 is selected first, and the first visible
                                          ' NumericUpDown of the period-length box is used,
                                          ' because the time box holds up-downs that are not all
                                          ' visible. Setting it to 25 is read back later as 25:00.
                                          .TabControl1.SelectedTab = .TabPage5
                                          .tsPeriodLength.Controls.OfType(Of NumericUpDown).First(Function(b) b.Visible).Value = 25
                                          ' Index 1 of the direction list is Up, as the check
                                          ' after the restart shows. This is also why the board
                                          ' shows 0:00 after OK.
                                          .dirClockDirection.Controls.OfType(Of ComboBox).Single().SelectedIndex = 1
                                          .rbShowTeamFouls.PerformClick()
                                          .btnOk.PerformClick()
                                      End With
                                  End Sub)
        Assert.Equal({"Sharks", "0:00"}, {oBoard.lblTeamNameVisitor.Text, oBoard.ledtPeriodTime.Text})
        Assert.True(oBoard.lednFoulsVisitor.Visible)

        ' A fresh OptionStore with the defaults, loaded from the registry, stands for the next
        ' program start. The edits must have been saved there by OK.
        Dim oRestart As New MD.Options.OptionStore
        SetDefaultOptions(oRestart)
        oRestart.LoadFromRegistry(cAppName)
        Assert.Equal(New Object() {"Sharks", Keys.F8, New TimeSpan(0, 25, 0), MD.Timing.TimeKeeper.CountDirectionEnum.Up, "1"},
                     New Object() {oRestart.Text("TeamNameVisitor"), oRestart.Key("Horn"), oRestart.Time("PeriodLength"), oRestart.ClockDirection("ClockDirection"), oRestart.Text("ShowFouls")})
    End Sub

    <Fact>
    Public Sub ResetAllAsksAndPutsBackTheDefaultsOfItsPageOnly()
        Dim oBoard = NewBoard(Sub()
                                  SBOptions.Key("Horn") = Keys.F7
                                  SBOptions.Color("Borders") = Color.Lime
                                  SBOptions.Text("Exit") = "Quit"
                              End Sub)
        WithOptionsDialog(oBoard, Sub(oOptions)
                                      With oOptions
                                          ' Each reset asks first and acts only on its own page.
                                          ' Keys answered Yes put Horn back to H, colours answered
                                          ' No keep Lime, and all texts answered Yes put Exit back
                                          ' to "Exit".
                                          Answer(DialogResult.Yes)
                                          .btnResetKeys.PerformClick()
                                          .TabControl1.SelectedTab = .TabPage2
                                          Answer(DialogResult.No)
                                          .btnResetColors.PerformClick()
                                          .TabControl1.SelectedTab = .TabPage6
                                          Answer(DialogResult.Yes)
                                          .btnResetAllText.PerformClick()
                                          .btnOk.PerformClick()
                                      End With
                                  End Sub)
        Assert.Equal(New Object() {Keys.H, Color.Lime, "Exit"}, New Object() {SBOptions.Key("Horn"), SBOptions.Color("Borders"), SBOptions.Text("Exit")})
    End Sub

    <Fact>
    Public Sub ShowControlScreenStaysClearedBecauseTheLicenceRefuses()
        Dim oBoard = NewBoard()
        Dim bChecked As Boolean = True
        WithOptionsDialog(oBoard, Sub(oOptions)
                                      With oOptions
                                          ' OK answers the licence message that FeatureEnable
                                          ' shows. CheckBox has no PerformClick, so its protected
                                          ' OnClick is raised directly.
                                          Answer(DialogResult.OK)
                                          Raise(.chkShowControlScreen, "OnClick", EventArgs.Empty)
                                          bChecked = .chkShowControlScreen.Checked
                                          .btnOk.PerformClick()
                                      End With
                                  End Sub)
        ' Because the licence refuses the feature, the box must end up cleared, the option must
        ' not be saved as checked, and no control screen may be open.
        Assert.False(bChecked)
        Assert.False(OptionChecked("ShowControlScreen"))
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmController)
    End Sub

End Class
