Imports System.ComponentModel

Namespace LED

    ''' <summary>
    ''' A number from 0 to MaxValue shown as LED digits, right-aligned in as many digits as MaxValue has.
    ''' </summary>
    Public Class LEDNumber
        Inherits LEDBase

        Private m_MaxValue As Long = 99

        ''' <summary>The highest value; its number of digits is the number of digits shown.</summary>
        Public Property MaxValue() As Long
            Get
                Return m_MaxValue
            End Get
            Set(ByVal value As Long)
                m_MaxValue = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The number in Text. Setting it keeps it within 0..MaxValue.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property Value() As Long
            Get
                Return CLng(Val(Text))
            End Get
            Set(ByVal value As Long)
                Text = CStr(Math.Max(0, Math.Min(value, m_MaxValue)))
            End Set
        End Property

        Protected Overrides Function DisplayText() As String
            'Leading positions stay blank; a ":" would stand for a separator cell, so it is dropped
            Dim iDigits As Integer = Len(CStr(m_MaxValue))
            Return Strings.Right(Text.Replace(":", ""), iDigits).PadLeft(iDigits)
        End Function

    End Class

End Namespace
