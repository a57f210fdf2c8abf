Namespace LED

    ''' <summary>
    ''' How an LED element draws its digits: as seven segments, or as characters of its FontDigitFont.
    ''' </summary>
    Public Enum LEDTypeEnum
        Segments = 0
        Font = 1
    End Enum

End Namespace
