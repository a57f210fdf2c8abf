Imports System.Reflection
Imports System.Threading
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's screens as a user would: the scoreboard as Sub Main starts it, dialogs
''' answered once they show, and the message loop run while clocks go.
''' </summary>
Friend Module Screens

    ''' <summary>
    ''' A new scoreboard on the options' defaults, shown, as Sub Main runs it.
    ''' </summary>
    Friend Function NewBoard(Optional ByVal Setup As Action = Nothing) As frmScoreboard
        SetDefaultOptions(SBOptions)
        SBOptions.Text("SaveWindowState") = CStr(CheckState.Unchecked)
        If Setup IsNot Nothing Then Setup()
        Dim oForms = Global.Handball_Scoreboard_Pro.My.MyProject.Forms
        oForms.frmController = Nothing
        oForms.frmScoreboard = Nothing
        oForms.frmScoreboard.Show()
        Return oForms.frmScoreboard
    End Function

    ''' <summary>
    ''' A new scoreboard with the control screen beside it. The licence stand-in refuses the
    ''' control screen, so the test begins behind that check.
    ''' </summary>
    Friend Function NewBoardWithController() As frmController
        NewBoard().ShowControlScreen()
        Return Global.Handball_Scoreboard_Pro.My.MyProject.Forms.frmController
    End Function

    ''' <summary>
    ''' Once a modal dialog of type T shows (frmOptions, or a message box or print dialog of
    ''' Windows Forms), runs Act on it.
    ''' </summary>
    Friend Sub WhenDialogShows(Of T As Form)(ByVal Act As Action(Of T))
        Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oDialog As T = Application.OpenForms.OfType(Of T).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f.GetType().Assembly IsNot GetType(frmOptions).Assembly OrElse TypeOf f Is frmOptions AndAlso GetType(T) Is GetType(frmOptions))
                                    If oDialog Is Nothing Then Return
                                    oTimer.Dispose()
                                    Act(oDialog)
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box or print dialog with that button.
    ''' </summary>
    Friend Sub Answer(ByVal Result As DialogResult)
        WhenDialogShows(Of Form)(Sub(oDialog) oDialog.DialogResult = Result)
    End Sub

    ''' <summary>
    ''' Runs the message loop for that many milliseconds, so that timers tick.
    ''' </summary>
    Friend Sub Pump(ByVal Milliseconds As Integer)
        Dim oWatch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While oWatch.ElapsedMilliseconds < Milliseconds
    End Sub

    ''' <summary>
    ''' A key pressed and let go on that screen.
    ''' </summary>
    Friend Sub Press(ByVal oScreen As Form, ByVal Key As Keys)
        Raise(oScreen, "OnKeyDown", New KeyEventArgs(Key))
        Raise(oScreen, "OnKeyUp", New KeyEventArgs(Key))
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as the window system does.
    ''' </summary>
    Friend Sub Raise(ByVal oControl As Control, ByVal sMethod As String, ByVal oArgs As EventArgs)
        oControl.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oControl, {oArgs})
    End Sub

End Module
