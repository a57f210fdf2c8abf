Namespace Options

    ''' <summary>
    ''' Chooses how the scoreboard draws its digits: the caption above a "Segments"/"Font" list,
    ''' and to its right a preview digit (DigitSize high) drawn the chosen way.
    ''' </summary>
    Public Class DigitTypeSelect
        Inherits SelectBase

        Private WithEvents m_Box As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        ''' <summary>
        ''' The preview is fixed to show "8" in red on black; only its DigitType follows the
        ''' setting.
        ''' </summary>
        Private ReadOnly m_Preview As New LED.LEDNumber With {.MaxValue = 9, .Text = "8", .TabStop = False, .BackColor = Color.Black, .ForeColor = Color.Red}
        Private m_Setting As LED.LEDTypeEnum = LED.LEDTypeEnum.Segments
        Private m_BoxWidth As Integer = 120
        ''' <summary>
        ''' Default height of the preview digit; the preview is also capped at the control's Height
        ''' in ArrangeControls.
        ''' </summary>
        Private m_DigitSize As Integer = 45

        ''' <summary>Raised when the user has chosen another digit type.</summary>
        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As LED.LEDTypeEnum)

        Public Sub New()
            Caption.TextAlign = ContentAlignment.TopLeft
            ' The list's index is the enum's value.
            m_Box.Items.AddRange(New Object() {"Segments", "Font"})
            ' m_Setting is Segments here, so index 0 is chosen and the handler finds the setting
            ' unchanged and raises nothing.
            m_Box.SelectedIndex = CInt(m_Setting)
            Controls.Add(m_Box)
            Controls.Add(m_Preview)
        End Sub

        Public Property DigitTypeSetting() As LED.LEDTypeEnum
            Get
                Return m_Setting
            End Get
            Set(ByVal Value As LED.LEDTypeEnum)
                ' m_Setting is stored before the list is changed, so SelectedIndexChanged sees no
                ' difference and raises no DigitTypeChanged. The preview is updated here because
                ' the handler returns early.
                m_Setting = Value
                m_Preview.DigitType = Value
                m_Box.SelectedIndex = CInt(Value)
            End Set
        End Property

        Public Property DigitTypeLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property BoxWidth() As Integer
            Get
                Return m_BoxWidth
            End Get
            Set(ByVal Value As Integer)
                m_BoxWidth = Value
                ' Re-laid out at once, as the width moves the preview.
                ArrangeControls()
            End Set
        End Property

        ''' <summary>Height of the preview digit.</summary>
        Public Property DigitSize() As Integer
            Get
                Return m_DigitSize
            End Get
            Set(ByVal Value As Integer)
                m_DigitSize = Value
                ArrangeControls()
            End Set
        End Property

        Protected Overrides Sub ArrangeControls()
            Const Gap As Integer = 6
            Dim iTop As Integer = CaptionHeight
            ' The caption and the list share the left column of m_BoxWidth; the preview takes the
            ' rest of the width from the top edge.
            Caption.SetBounds(0, 0, m_BoxWidth, iTop)
            m_Box.SetBounds(0, iTop, m_BoxWidth, m_Box.Height)
            ' E.g. Width 200, BoxWidth 120: preview at x 126, 74 wide; with DigitSize 45 and
            ' Height 40 it is 40 high. Width below 126 gives width 0.
            m_Preview.SetBounds(m_BoxWidth + Gap, 0, Math.Max(0, Width - m_BoxWidth - Gap), Math.Min(m_DigitSize, Height))
        End Sub

        Private Sub m_Box_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.SelectedIndexChanged
            ' Relies on the list's order being the enum's order.
            Dim NewSetting As LED.LEDTypeEnum = CType(m_Box.SelectedIndex, LED.LEDTypeEnum)
            ' Only a change the setter did not make is the user's.
            If NewSetting = m_Setting Then Return
            m_Setting = NewSetting
            ' Keeps the preview in step with a user's choice before listeners hear of it.
            m_Preview.DigitType = NewSetting
            RaiseEvent DigitTypeChanged(Me, NewSetting)
        End Sub

    End Class

End Namespace
