Namespace Options

    ''' <summary>
    ''' Connects ColorSelects to the Color options of an OptionStore.
    ''' </summary>
    Public Class ColorTransfer
        Inherits OptionTransfer(Of ColorSelect, Color)

        Public Sub New(ByVal Store As OptionStore)
            ' "Color" and Color.Empty must match what OptionStore.Color passes, or loads would
            ' read another key and default.
            MyBase.New(Store, "Color", Color.Empty)
        End Sub

        Public Sub AddColorSelect(ByVal Sel As ColorSelect, ByVal Name As String)
            AddSelect(Sel, Name)
            ' Only user choices reach the store, because ShowValue's assignment to SelectedColor
            ' raises no ColorChanged.
            AddHandler Sel.ColorChanged, AddressOf Select_ColorChanged
        End Sub

        Private Sub Select_ColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)
            SelectChanged(sender, NewColor)
        End Sub

        Protected Overrides Sub ShowValue(ByVal Sel As ColorSelect, ByVal Name As String, ByVal Value As Color)
            Sel.SelectedColor = Value
        End Sub

    End Class

End Namespace
