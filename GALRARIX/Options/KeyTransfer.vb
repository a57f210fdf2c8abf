Namespace Options

    ''' <summary>
    ''' Connects KeySelects to the Key options of an OptionStore.
    ''' </summary>
    Public Class KeyTransfer
        Inherits OptionTransfer(Of KeySelect, Keys)

        Public Sub New(ByVal Store As OptionStore)
            ' "Key" and Keys.None must match what OptionStore.Key passes.
            MyBase.New(Store, "Key", Keys.None)
        End Sub

        Public Sub AddKeySelect(ByVal Sel As KeySelect, ByVal Name As String)
            AddSelect(Sel, Name)
            ' Only key presses reach the store: ShowValue's assignment to KeyCode raises no
            ' KeyCodeChanged.
            AddHandler Sel.KeyCodeChanged, AddressOf Select_KeyCodeChanged
        End Sub

        Private Sub Select_KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKeyCode As Keys)
            SelectChanged(sender, NewKeyCode)
        End Sub

        Protected Overrides Sub ShowValue(ByVal Sel As KeySelect, ByVal Name As String, ByVal Value As Keys)
            ' Loading a value in code leaves the store as it is.
            Sel.KeyCode = Value
        End Sub

    End Class

End Namespace
