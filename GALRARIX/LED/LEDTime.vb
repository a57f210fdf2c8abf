Namespace LED

    ''' <summary>
    ''' A time such as "59:59" shown as LED digits in parts, with a colon between the parts.
    ''' </summary>
    Public Class LEDTime
        Inherits LEDBase

        ''' <summary>
        ''' Interpreted: Text like "9:23" is read as numbers, one per part. Literal: Text's characters are drawn as given.
        ''' </summary>
        Public Enum TextModeEnum
            Interpreted = 0
            Literal = 1
        End Enum

        Private m_Parts As Long() = {99, 99}
        Private m_TextMode As TextModeEnum = TextModeEnum.Interpreted
        Private m_ShowSeparators As Boolean = True
        Private m_SeparatorColor As Color = Color.White
        Private m_PaddingSeparator As Integer = 6

        ''' <summary>Highest value of each part, e.g. {99, 99} for mm:ss. A part has as many digits as its highest value.</summary>
        Public Property Parts() As Long()
            Get
                Return m_Parts
            End Get
            Set(ByVal value As Long())
                m_Parts = value
                Invalidate()
            End Set
        End Property

        Public Property TextMode() As TextModeEnum
            Get
                Return m_TextMode
            End Get
            Set(ByVal value As TextModeEnum)
                m_TextMode = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Draw a colon between the parts. The gap for it stays either way.</summary>
        Public Property ShowSeparators() As Boolean
            Get
                Return m_ShowSeparators
            End Get
            Set(ByVal value As Boolean)
                m_ShowSeparators = value
                Invalidate()
            End Set
        End Property

        Public Property SeparatorColor() As Color
            Get
                Return m_SeparatorColor
            End Get
            Set(ByVal value As Color)
                m_SeparatorColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Width of the separator gap between two parts, in pixels (Spacing is added on both sides).</summary>
        Public Property PaddingSeparator() As Integer
            Get
                Return m_PaddingSeparator
            End Get
            Set(ByVal value As Integer)
                m_PaddingSeparator = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Each part of Text (split on ":") goes right-aligned into its part's digits; the last parts of Text
        ''' fill the last parts. Interpreted parts are numbers at most the part's highest value, and all but the
        ''' first have leading zeros.
        ''' </summary>
        Protected Overrides Function DisplayText() As String
            Dim sText As String() = Text.Split(":"c)
            Dim sResult As String = ""
            For i As Integer = 0 To m_Parts.Length - 1
                Dim iDigits As Integer = Len(CStr(m_Parts(i)))
                Dim iText As Integer = i - m_Parts.Length + sText.Length
                Dim sPart As String = ""
                If iText >= 0 Then sPart = sText(iText)

                If m_TextMode = TextModeEnum.Interpreted AndAlso sPart.Trim <> "" Then
                    sPart = CStr(Math.Max(0, Math.Min(CLng(Val(sPart)), m_Parts(i))))
                    If i > 0 Then sPart = sPart.PadLeft(iDigits, "0"c)
                End If

                If i > 0 Then sResult &= ":"
                sResult &= Strings.Right(sPart, iDigits).PadLeft(iDigits)
            Next
            Return sResult
        End Function

        Protected Overrides Function SeparatorWidth() As Integer
            Return m_PaddingSeparator
        End Function

        ''' <summary>Two round dots at a third and two thirds of the digit height.</summary>
        Protected Overrides Sub DrawSeparator(ByVal g As Graphics, ByVal Cell As RectangleF)
            If Not m_ShowSeparators Then Return
            Dim sngDot As Single = Math.Max(2.0F, Math.Min(Cell.Width, Cell.Height * 0.12F))
            Dim sngX As Single = Cell.X + (Cell.Width - sngDot) / 2
            Using oBrush As New SolidBrush(m_SeparatorColor)
                g.FillEllipse(oBrush, sngX, Cell.Y + Cell.Height / 3 - sngDot / 2, sngDot, sngDot)
                g.FillEllipse(oBrush, sngX, Cell.Y + Cell.Height * 2 / 3 - sngDot / 2, sngDot, sngDot)
            End Using
        End Sub

    End Class

End Namespace
