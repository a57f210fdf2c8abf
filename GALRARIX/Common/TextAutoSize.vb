Namespace Common

    ''' <summary>
    ''' Gives a group of controls one common font size: the largest at which every control's
    ''' Text fits on one line inside its client area.
    ''' </summary>
    Public Class TextAutoSize

        Private m_Controls As Control()

        Public Sub New(ByVal RefreshNow As Boolean, ByVal ParamArray Controls() As Control)
            m_Controls = Controls
            If RefreshNow Then RefreshFont()
        End Sub

        ''' <summary>Finds the largest fitting size of the first control's font and gives it to all.</summary>
        Public Sub RefreshFont()
            If m_Controls.Length = 0 Then Return
            Dim oFont As Font = m_Controls(0).Font

            ' A line of an N-point font is more than N pixels high, so the tallest control bounds the search.
            Dim sngLow As Single = 1
            Dim sngHigh As Single = 1
            For Each oControl As Control In m_Controls
                sngHigh = Math.Max(sngHigh, oControl.ClientSize.Height)
            Next

            Do While sngHigh - sngLow > 0.25
                Dim sngMid As Single = (sngLow + sngHigh) / 2
                If Fits(New Font(oFont.FontFamily, sngMid, oFont.Style, oFont.Unit)) Then
                    sngLow = sngMid
                Else
                    sngHigh = sngMid
                End If
            Loop

            Dim oNewFont As New Font(oFont.FontFamily, sngLow, oFont.Style, oFont.Unit)
            For Each oControl As Control In m_Controls
                oControl.Font = oNewFont
            Next
        End Sub

        Private Function Fits(ByVal TestFont As Font) As Boolean
            Try
                For Each oControl As Control In m_Controls
                    ' A button draws its text inside its border, so it has less room.
                    Dim oRoom As Size = oControl.ClientSize - oControl.Padding.Size
                    If TypeOf oControl Is ButtonBase Then oRoom -= New Size(8, 8)
                    ' An empty text still needs the height of a line.
                    Dim strText As String = If(oControl.Text = "", " ", oControl.Text)
                    Dim oSize As Size = TextRenderer.MeasureText(strText, TestFont, oRoom, TextFormatFlags.SingleLine)
                    If oSize.Width > oRoom.Width OrElse oSize.Height > oRoom.Height Then Return False
                Next
                Return True
            Finally
                TestFont.Dispose()
            End Try
        End Function

    End Class

End Namespace
