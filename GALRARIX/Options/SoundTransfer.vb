Namespace Options

    ''' <summary>
    ''' Connects SoundSelects to the Sound options of an OptionStore; each select also gets the
    ''' option's default for its Default button.
    ''' </summary>
    Public Class SoundTransfer
        Inherits OptionTransfer(Of SoundSelect, String)

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store, "Sound", "")
        End Sub

        Public Sub AddSoundSelect(ByVal Sel As SoundSelect, ByVal Name As String)
            AddSelect(Sel, Name)
            AddHandler Sel.SoundChanged, AddressOf Select_SoundChanged
        End Sub

        Private Sub Select_SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)
            SelectChanged(sender, NewSound)
        End Sub

        Protected Overrides Sub ShowValue(ByVal Sel As SoundSelect, ByVal Name As String, ByVal Value As String)
            Sel.DefaultSound = m_Store.SoundDefault(Name)
            Sel.Sound = Value
        End Sub

    End Class

End Namespace
