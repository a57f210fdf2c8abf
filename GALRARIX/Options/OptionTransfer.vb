Namespace Options

    ''' <summary>
    ''' Shared part of the transfers: keeps the added selects with their option names, fills them
    ''' from the store's options of one type and writes a user's change in a select back to the
    ''' store under the prefix last loaded.
    ''' </summary>
    Public MustInherit Class OptionTransfer(Of TSelect As Control, TValue)

        Protected ReadOnly m_Store As OptionStore
        Private ReadOnly m_TypeName As String
        Private ReadOnly m_Empty As TValue
        Private ReadOnly m_Names As New Dictionary(Of TSelect, String)
        Private m_Prefix As String = ""

        ''' <summary>TypeName and Empty as the store's property of that type uses them.</summary>
        Protected Sub New(ByVal Store As OptionStore, ByVal TypeName As String, ByVal Empty As TValue)
            m_Store = Store
            m_TypeName = TypeName
            m_Empty = Empty
        End Sub

        ''' <summary>Puts the store's value of Prefix &amp; name into every added select.</summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            m_Prefix = Prefix
            For Each Pair As KeyValuePair(Of TSelect, String) In m_Names
                ShowValue(Pair.Key, Prefix & Pair.Value, m_Store.GetValue(m_TypeName, Prefix & Pair.Value, m_Empty))
            Next
        End Sub

        ''' <summary>Puts the default of Prefix &amp; name into the store and into every added select.</summary>
        Public Sub LoadFromDefaults(ByVal Prefix As String)
            m_Prefix = Prefix
            For Each Pair As KeyValuePair(Of TSelect, String) In m_Names
                Dim Value As TValue = m_Store.GetDefault(m_TypeName, Prefix & Pair.Value, m_Empty)
                m_Store.SetValue(m_TypeName, Prefix & Pair.Value, Value)
                ShowValue(Pair.Key, Prefix & Pair.Value, Value)
            Next
        End Sub

        Protected Sub AddSelect(ByVal Sel As TSelect, ByVal Name As String)
            m_Names(Sel) = Name
        End Sub

        ''' <summary>Called by the derived class when the user changed Sel.</summary>
        Protected Sub SelectChanged(ByVal Sel As TSelect, ByVal Value As TValue)
            m_Store.SetValue(m_TypeName, m_Prefix & m_Names(Sel), Value)
        End Sub

        ''' <summary>Shows Value, the value of the option Name, in Sel.</summary>
        Protected MustOverride Sub ShowValue(ByVal Sel As TSelect, ByVal Name As String, ByVal Value As TValue)

    End Class

End Namespace
