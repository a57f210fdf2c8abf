Namespace Options

    ''' <summary>
    ''' Connects TextSelects to the Text options of an OptionStore.
    ''' </summary>
    Public Class TextTransfer
        Inherits OptionTransfer(Of TextSelect, String)

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store, "Text", "")
        End Sub

        Public Sub AddTextSelect(ByVal Sel As TextSelect, ByVal Name As String)
            AddSelect(Sel, Name)
            ' ShowValue sets Text, which raises TextChanged, so SelectChanged also runs when a
            ' stored value is shown.
            AddHandler Sel.TextChanged, AddressOf Select_TextChanged
        End Sub

        Private Sub Select_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' The sender is the TextSelect itself, because its own OnTextChanged raises the event.
            SelectChanged(DirectCast(sender, TextSelect), DirectCast(sender, TextSelect).Text)
        End Sub

        Protected Overrides Sub ShowValue(ByVal Sel As TextSelect, ByVal Name As String, ByVal Value As String)
            Sel.Text = Value
        End Sub

    End Class

End Namespace
