''' <summary>
''' The jobs that run through the stand-ins: the shapes of both screens, and printing the key page.
''' </summary>
Public Class StandInTests

    <Fact>
    Public Sub ShapesShowInTheOptionColours()
        ' The setup runs after the defaults are set and before the board shows, so these colours
        ' are the ones used when the shapes are first drawn.
        Dim oBoard = NewBoard(Sub()
                                  SBOptions.Color("Borders") = Color.Lime
                                  SBOptions.Color("PenaltyLights") = Color.Blue
                              End Sub)
        Assert.True(LibraryTests.PixelsOf(oBoard.ShapeContainer1, Color.Lime) > 0)
        ' With no penalty yet, nothing is drawn in the penalty-light colour.
        Assert.Equal(0, LibraryTests.PixelsOf(oBoard.ShapeContainer1, Color.Blue))
        ' A home penalty lights a penalty shape, which the next check finds as blue pixels.
        oBoard.AddPenaltyWithDefaultTimeHome()
        Assert.True(LibraryTests.PixelsOf(oBoard.ShapeContainer1, Color.Blue) > 0)
    End Sub

    <Fact>
    Public Sub ClickingTheInnerBorderOfTheControlScreenRunsItsHandler()
        Dim oControl = NewBoardWithController()
        ' Right sets a highlighted element, giving the click something to clear.
        Press(oControl, Keys.Right)
        Assert.NotNull(oControl.MyHighlight.Element)
        Dim oBorder As Rectangle = oControl.shpInner.Bounds
        ' The point lies two pixels inside the inner shape's left edge, halfway down, so it hits
        ' the border line.
        Dim oClick As New MouseEventArgs(MouseButtons.Left, 1, oBorder.Left + 2, oBorder.Top + oBorder.Height \ 2, 0)
        Raise(oControl.ShapeContainer1, "OnMouseDown", oClick)
        Raise(oControl.ShapeContainer1, "OnMouseClick", oClick)
        Assert.Null(oControl.MyHighlight.Element)
    End Sub

    ''' <summary>
    ''' Needs the stand-in printer (stubs/printer.sh) running: the page lands as a PDF in ~/PDF.
    ''' </summary>
    <Fact>
    Public Sub PrintKeysPrintsTheKeyPage()
        Dim oFolder As New IO.DirectoryInfo(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        Dim dStart As Date = Now
        Dim oBoard = NewBoard()
        ' This is armed before ShowOptions because the dialog is modal, and its timer acts from
        ' inside the dialog's loop.
        WhenDialogShows(Of frmOptions)(Sub(oOptions)
                                           ' Arms the answer before the print button opens its
                                           ' dialog; Cancel then closes the options so ShowOptions
                                           ' returns.
                                           Answer(DialogResult.OK)
                                           oOptions.btnPrintForm.PerformClick()
                                           oOptions.btnCancel.PerformClick()
                                       End Sub)
        oBoard.ShowOptions()
        ' Polls up to 100 times with 200 ms pumps, about 20 seconds for the print job.
        For i As Integer = 1 To 100
            oFolder.Refresh()
            ' A PDF counts only if written at most one second before the start and larger than
            ' 1000 bytes.
            If oFolder.Exists AndAlso oFolder.GetFiles("*.pdf").Any(Function(f) f.LastWriteTime >= dStart.AddSeconds(-1) AndAlso f.Length > 1000) Then Return
            Pump(200)
        Next
        Assert.Fail("No PDF of the key page in " & oFolder.FullName)
    End Sub

End Class
