Imports System.Threading

''' <summary>
''' The control library's parts that the jobs rest on: LED digits, the clock, stretching and the
''' saved window state.
''' </summary>
Public Class LibraryTests
    Implements IDisposable

    ''' <summary>
    ''' Removes HKCU\Software\&lt;cAppName&gt; after each test so saved window state cannot reach
    ''' the next one. Passing False makes a missing key not an error.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & cAppName, False)
    End Sub

    ''' <summary>
    ''' The pixels of that colour in the control as it paints itself.
    ''' </summary>
    Friend Shared Function PixelsOf(ByVal oControl As Control, ByVal oColor As Color) As Integer
        ' Renders the control off-screen with DrawToBitmap and counts pixels whose ARGB equals the
        ' colour exactly. Blended edge pixels of other shades are not counted, so the result
        ' compares drawings rather than measuring them exactly.
        Using oBitmap As New Bitmap(oControl.Width, oControl.Height)
            oControl.DrawToBitmap(oBitmap, New Rectangle(Point.Empty, oControl.Size))
            Dim iCount As Integer
            For x As Integer = 0 To oBitmap.Width - 1
                For y As Integer = 0 To oBitmap.Height - 1
                    If oBitmap.GetPixel(x, y).ToArgb() = oColor.ToArgb() Then iCount += 1
                Next
            Next
            Return iCount
        End Using
    End Function

    <Theory>
    <InlineData(MD.LED.LEDTypeEnum.Segments)>
    <InlineData(MD.LED.LEDTypeEnum.Font)>
    Public Sub DigitsAreDrawnAsTheirValue(ByVal DigitType As MD.LED.LEDTypeEnum)
        ' The red pixel count must grow from 1 to 11 to 88. 123 is above MaxValue 99, and the test
        ' expects it drawn with the same count as 99.
        Dim oNumber As New MD.LED.LEDNumber With {.Size = New Size(131, 104), .MaxValue = 99, .ForeColor = Color.Red, .BackColor = Color.Black, .DigitType = DigitType}
        Dim iLit As New List(Of Integer)
        For Each lValue As Long In {1, 11, 88, 99, 123}
            oNumber.Value = lValue
            iLit.Add(PixelsOf(oNumber, Color.Red))
        Next
        Assert.True(0 < iLit(0) AndAlso iLit(0) < iLit(1) AndAlso iLit(1) < iLit(2))
        Assert.Equal(iLit(3), iLit(4))

        ' Parts {9, 99} sets the range of each part of the time. "1:11" must light fewer red
        ' pixels than "9:23", and the separators must show in their own white.
        Dim oTime As New MD.LED.LEDTime With {.Size = New Size(163, 82), .Parts = {9, 99}, .ForeColor = Color.Red, .BackColor = Color.Black,
                                               .ShowSeparators = True, .SeparatorColor = Color.White, .DigitType = DigitType, .Text = "9:23"}
        Dim iTime As Integer = PixelsOf(oTime, Color.Red)
        oTime.Text = "1:11"
        Assert.True(PixelsOf(oTime, Color.Red) < iTime)
        Assert.True(PixelsOf(oTime, Color.White) > 0)
    End Sub

    <Fact>
    Public Sub ClockCountsRealTimeAndStopsAtItsLimit()
        ' A TimeKeeper counts down from Length by default. After about 0.3 s of a 0.6 s length,
        ' roughly 0.3 s remains, and the range allows for sleep jitter.
        Dim oClock As New MD.Timing.TimeKeeper With {.Length = TimeSpan.FromSeconds(0.6)}
        oClock.Reset()
        oClock.Start()
        Thread.Sleep(300)
        Assert.InRange(oClock.Time.TotalSeconds, 0.1, 0.35)
        oClock.Stop()
        Dim tStopped As TimeSpan = oClock.Time
        Thread.Sleep(100)
        Assert.Equal(tStopped, oClock.Time)
        oClock.Start()
        Thread.Sleep(500)
        ' VB's True converts to -1, so negating the Booleans gives 1 and 0. The run past the limit
        ' must leave Time at exactly zero, TimedOut set and the clock stopped.
        Assert.Equal({TimeSpan.Zero.Ticks, 1, 0}, {oClock.Time.Ticks, CLng(-oClock.TimedOut), CLng(-oClock.Running)})

        ' Counting up, a Time of 5 s is clamped to the 0.6 s Length and marks the clock timed out.
        ' A timed-out clock then refuses to start.
        oClock.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Up
        oClock.Reset()
        Assert.False(oClock.TimedOut)
        oClock.Time = TimeSpan.FromSeconds(5)
        Assert.Equal(oClock.Length, oClock.Time)
        Assert.True(oClock.TimedOut)
        oClock.Start()
        Assert.False(oClock.Running)
    End Sub

    <Fact>
    Public Sub ResizingScalesEveryControlShapeAndText()
        ' Doubling the client area must double each control's width and position within ±2 px for
        ' rounding, scale the shapes as well, and give both team names the same larger font. Going
        ' back must restore the original Bounds exactly, so rounding must not build up over
        ' resizes.
        Dim oBoard = NewBoard()
        Dim oScore As Rectangle = oBoard.lednScoreHome.Bounds
        Dim oBorder As Size = oBoard.shpOuter.Size
        Dim sngFont As Single = oBoard.lblTeamNameHome.Font.Size
        Dim oSize As Size = oBoard.ClientSize
        oBoard.ClientSize = New Size(oSize.Width * 2, oSize.Height * 2)
        Assert.InRange(oBoard.lednScoreHome.Width, oScore.Width * 2 - 2, oScore.Width * 2 + 2)
        Assert.InRange(oBoard.lednScoreHome.Top, oScore.Top * 2 - 2, oScore.Top * 2 + 2)
        Assert.InRange(oBoard.shpOuter.Width, oBorder.Width * 2 - 2, oBorder.Width * 2 + 2)
        Assert.True(oBoard.lblTeamNameHome.Font.Size > sngFont)
        Assert.Equal(oBoard.lblTeamNameHome.Font.Size, oBoard.lblTeamNameVisitor.Font.Size)
        oBoard.ClientSize = oSize
        Assert.Equal(oScore, oBoard.lednScoreHome.Bounds)
    End Sub

    <Fact>
    Public Sub TheScoreboardReopensWhereItWasClosed()
        ' With SaveWindowState checked, closing with Yes stores the bounds and the next board
        ' reopens there. A board started without the option must not take them.
        Dim oBoard = NewBoard(Sub() SBOptions.Text("SaveWindowState") = CStr(CheckState.Checked))
        oBoard.Bounds = New Rectangle(40, 30, 700, 400)
        Dim oBounds As Rectangle = oBoard.Bounds
        Answer(DialogResult.Yes)
        oBoard.Close()
        Pump(300)
        oBoard = NewBoard(Sub() SBOptions.Text("SaveWindowState") = CStr(CheckState.Checked))
        Assert.Equal(oBounds, oBoard.Bounds)
        oBoard = NewBoard()
        Assert.NotEqual(oBounds, oBoard.Bounds)
    End Sub

End Class
