Namespace Options

    ''' <summary>Chooses whether the clock counts down or up: a caption and a "Down"/"Up" list.</summary>
    Public Class ClockDirectionSelect
        Inherits RowSelect

        ''' <summary>
        ''' Starts on Down, matching index 0 that the constructor selects; the handler compares
        ''' every list change with this to tell the user's choices from the setter's.
        ''' </summary>
        Private WithEvents m_Box As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private m_Setting As Timing.TimeKeeper.CountDirectionEnum = Timing.TimeKeeper.CountDirectionEnum.Down

        ''' <summary>Raised when the user has chosen another direction.</summary>
        Public Event ClockDirectionChanged(ByRef sender As ClockDirectionSelect, ByVal NewSetting As Timing.TimeKeeper.CountDirectionEnum)

        Public Sub New()
            m_Box.Items.AddRange(New Object() {"Down", "Up"})
            ' This raises SelectedIndexChanged, but index 0 maps to Down, which equals m_Setting,
            ' so no ClockDirectionChanged is raised while constructing.
            m_Box.SelectedIndex = 0
            AddInput(m_Box)
        End Sub

        Public Property ClockDirectionSetting() As Timing.TimeKeeper.CountDirectionEnum
            Get
                Return m_Setting
            End Get
            Set(ByVal Value As Timing.TimeKeeper.CountDirectionEnum)
                ' m_Setting is updated before the list so that the SelectedIndexChanged this
                ' causes finds the two equal and raises nothing; any value other than Up shows as
                ' Down.
                m_Setting = Value
                m_Box.SelectedIndex = If(Value = Timing.TimeKeeper.CountDirectionEnum.Up, 1, 0)
            End Set
        End Property

        Public Property ClockDirectionLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Private Sub m_Box_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.SelectedIndexChanged
            ' Index 1 is Up; every other index, including -1, is read as Down.
            Dim NewSetting As Timing.TimeKeeper.CountDirectionEnum = If(m_Box.SelectedIndex = 1, Timing.TimeKeeper.CountDirectionEnum.Up, Timing.TimeKeeper.CountDirectionEnum.Down)
            ' Only a change the setter did not make is the user's.
            If NewSetting = m_Setting Then Return
            m_Setting = NewSetting
            RaiseEvent ClockDirectionChanged(Me, NewSetting)
        End Sub

    End Class

End Namespace
