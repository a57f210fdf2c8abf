Imports System.Drawing.Drawing2D

Namespace LED

    ''' <summary>
    ''' What LEDNumber and LEDTime share: the digit look, padding and spacing, focus on click, and the
    ''' drawing of a row of digit cells as seven segments or in a font.
    ''' </summary>
    Public MustInherit Class LEDBase
        Inherits Control

        'Lit segments of 0-9 as bits: 1 top, 2 upper right, 4 lower right, 8 bottom,
        '16 lower left, 32 upper left, 64 middle
        Private Shared ReadOnly s_Segments As Integer() = {&H3F, &H6, &H5B, &H4F, &H66, &H6D, &H7D, &H7, &H7F, &H6F}

        Private m_DigitType As LEDTypeEnum = LEDTypeEnum.Segments
        Private m_FontDigitFont As Font = Control.DefaultFont
        Private m_FontSize As Integer = 80
        Private m_PaddingHoriz As Integer
        Private m_PaddingVertical As Integer
        Private m_Spacing As Integer = 4

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or _
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            TabStop = True
        End Sub

        Public Property DigitType() As LEDTypeEnum
            Get
                Return m_DigitType
            End Get
            Set(ByVal value As LEDTypeEnum)
                m_DigitType = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The font whose family and style draw the digits when DigitType is Font. Its size is not used.</summary>
        Public Property FontDigitFont() As Font
            Get
                Return m_FontDigitFont
            End Get
            Set(ByVal value As Font)
                m_FontDigitFont = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Height of a digit as a percentage (0-100) of the height inside the padding.</summary>
        Public Property FontSize() As Integer
            Get
                Return m_FontSize
            End Get
            Set(ByVal value As Integer)
                m_FontSize = value
                Invalidate()
            End Set
        End Property

        Public Property PaddingHoriz() As Integer
            Get
                Return m_PaddingHoriz
            End Get
            Set(ByVal value As Integer)
                m_PaddingHoriz = value
                Invalidate()
            End Set
        End Property

        Public Property PaddingVertical() As Integer
            Get
                Return m_PaddingVertical
            End Get
            Set(ByVal value As Integer)
                m_PaddingVertical = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Gap between neighbouring digits, in pixels.</summary>
        Public Property Spacing() As Integer
            Get
                Return m_Spacing
            End Get
            Set(ByVal value As Integer)
                m_Spacing = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' One character per digit cell, already aligned; a ":" stands for a separator cell.
        ''' </summary>
        Protected MustOverride Function DisplayText() As String

        ''' <summary>Width of a separator cell in pixels.</summary>
        Protected Overridable Function SeparatorWidth() As Integer
            Return 0
        End Function

        ''' <summary>Draws a separator in its cell (which has the height of the digits).</summary>
        Protected Overridable Sub DrawSeparator(ByVal g As Graphics, ByVal Cell As RectangleF)
        End Sub

        Protected Overrides Sub OnForeColorChanged(ByVal e As EventArgs)
            MyBase.OnForeColorChanged(e)
            Invalidate()
        End Sub

        ''' <summary>Repaints when the text has changed; setting the same text again does not repaint.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>
        ''' The arrow keys go on to the form's KeyDown, which moves the highlight and changes values,
        ''' instead of moving the focus.
        ''' </summary>
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)

            Dim sCells As String = DisplayText()
            Dim iSeparators As Integer = sCells.Length - sCells.Replace(":", "").Length
            Dim iDigits As Integer = sCells.Length - iSeparators
            If iDigits = 0 Then Return

            'Digits are FontSize percent of the inner height and at most 0.55 times as wide as high
            Dim oInner As Rectangle = Rectangle.Inflate(ClientRectangle, -m_PaddingHoriz, -m_PaddingVertical)
            Dim sngHeight As Single = oInner.Height * Math.Max(0, Math.Min(100, m_FontSize)) / 100.0F
            Dim sngFree As Single = oInner.Width - (sCells.Length - 1) * m_Spacing - iSeparators * SeparatorWidth()
            Dim sngWidth As Single = Math.Min(sngHeight * 0.55F, sngFree / iDigits)
            If sngWidth < 1 OrElse sngHeight < 1 Then Return

            'The row of cells is centred in the inner area
            Dim sngTotal As Single = iDigits * sngWidth + iSeparators * SeparatorWidth() + (sCells.Length - 1) * m_Spacing
            Dim sngX As Single = oInner.X + (oInner.Width - sngTotal) / 2
            Dim sngY As Single = oInner.Y + (oInner.Height - sngHeight) / 2

            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using oBrush As New SolidBrush(ForeColor)
                For Each c As Char In sCells
                    If c = ":"c Then
                        DrawSeparator(e.Graphics, New RectangleF(sngX, sngY, SeparatorWidth(), sngHeight))
                        sngX += SeparatorWidth() + m_Spacing
                    Else
                        Dim oCell As New RectangleF(sngX, sngY, sngWidth, sngHeight)
                        If m_DigitType = LEDTypeEnum.Segments Then
                            DrawSegments(e.Graphics, oBrush, c, oCell)
                        Else
                            DrawFontChar(e.Graphics, oBrush, c, oCell)
                        End If
                        sngX += sngWidth + m_Spacing
                    End If
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Draws a digit (or "-") as seven segments filling the cell. Unlit segments and other characters are not drawn.
        ''' </summary>
        Private Sub DrawSegments(ByVal g As Graphics, ByVal Brush As Brush, ByVal c As Char, ByVal Cell As RectangleF)
            Dim iBits As Integer = 0
            If Char.IsDigit(c) Then iBits = s_Segments(AscW(c) - AscW("0"c))
            If c = "-"c Then iBits = &H40

            Dim t As Single = Math.Max(1.0F, Math.Min(Cell.Width * 0.22F, Cell.Height * 0.12F))
            Dim sngLeft As Single = Cell.Left + t / 2
            Dim sngRight As Single = Cell.Right - t / 2
            Dim sngTop As Single = Cell.Top + t / 2
            Dim sngMiddle As Single = Cell.Top + Cell.Height / 2
            Dim sngBottom As Single = Cell.Bottom - t / 2

            If (iBits And 1) <> 0 Then FillSegment(g, Brush, True, sngTop, sngLeft, sngRight, t)
            If (iBits And 2) <> 0 Then FillSegment(g, Brush, False, sngRight, sngTop, sngMiddle, t)
            If (iBits And 4) <> 0 Then FillSegment(g, Brush, False, sngRight, sngMiddle, sngBottom, t)
            If (iBits And 8) <> 0 Then FillSegment(g, Brush, True, sngBottom, sngLeft, sngRight, t)
            If (iBits And 16) <> 0 Then FillSegment(g, Brush, False, sngLeft, sngMiddle, sngBottom, t)
            If (iBits And 32) <> 0 Then FillSegment(g, Brush, False, sngLeft, sngTop, sngMiddle, t)
            If (iBits And 64) <> 0 Then FillSegment(g, Brush, True, sngMiddle, sngLeft, sngRight, t)
        End Sub

        ''' <summary>
        ''' Fills one segment: a six-cornered bar of thickness t along the centre line Across, from From to [To],
        ''' pointed at both ends and kept a little short of them so neighbouring segments do not touch.
        ''' </summary>
        Private Sub FillSegment(ByVal g As Graphics, ByVal Brush As Brush, ByVal Horizontal As Boolean, _
                                ByVal Across As Single, ByVal From As Single, ByVal [To] As Single, ByVal t As Single)
            Dim sngGap As Single = t * 0.12F + 0.5F
            Dim a As Single = From + sngGap
            Dim b As Single = [To] - sngGap
            Dim h As Single = t / 2
            Dim oPoints As PointF() = {New PointF(a, Across), New PointF(a + h, Across - h), New PointF(b - h, Across - h), _
                                       New PointF(b, Across), New PointF(b - h, Across + h), New PointF(a + h, Across + h)}
            If Not Horizontal Then
                For i As Integer = 0 To oPoints.Length - 1
                    oPoints(i) = New PointF(oPoints(i).Y, oPoints(i).X)
                Next
            End If
            g.FillPolygon(Brush, oPoints)
        End Sub

        ''' <summary>
        ''' Draws a character in FontDigitFont's family and style, scaled so that a digit just fits the cell.
        ''' </summary>
        Private Sub DrawFontChar(ByVal g As Graphics, ByVal Brush As Brush, ByVal c As Char, ByVal Cell As RectangleF)
            Dim oFamily As FontFamily = m_FontDigitFont.FontFamily
            Dim iStyle As Integer = m_FontDigitFont.Style
            Const cRefSize As Single = 100

            'The size of "8" at a reference size decides the scale
            Dim oRef As RectangleF
            Using oPath As New GraphicsPath
                oPath.AddString("8", oFamily, iStyle, cRefSize, PointF.Empty, StringFormat.GenericTypographic)
                oRef = oPath.GetBounds()
            End Using
            If oRef.Width <= 0 OrElse oRef.Height <= 0 Then Return
            Dim sngScale As Single = Math.Min(Cell.Width / oRef.Width, Cell.Height / oRef.Height)

            Dim oOrigin As New PointF(Cell.X + (Cell.Width - oRef.Width * sngScale) / 2 - oRef.X * sngScale, _
                                      Cell.Y + (Cell.Height - oRef.Height * sngScale) / 2 - oRef.Y * sngScale)
            Using oPath As New GraphicsPath
                oPath.AddString(c.ToString, oFamily, iStyle, cRefSize * sngScale, oOrigin, StringFormat.GenericTypographic)
                g.FillPath(Brush, oPath)
            End Using
        End Sub

    End Class

End Namespace
