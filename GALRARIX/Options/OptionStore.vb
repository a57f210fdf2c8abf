Imports Microsoft.Win32

Namespace Options

    ''' <summary>
    ''' Option values by type and name (a name may be used in several types, e.g. Key "Horn" and
    ''' Sound "Horn"), each with an optional default. Reading a name without a value gives its
    ''' default, or the type's empty value when it has none. Values are kept under "Type.Name", the
    ''' name they have in the registry, and like there names are not case sensitive.
    ''' </summary>
    Public Class OptionStore

        ''' <summary>
        ''' Current values by "Type.Name"; an entry here hides the default of the same name.
        ''' </summary>
        Private ReadOnly m_Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>
        ''' Defaults by "Type.Name", kept apart so that LoadFromDefaults can restore them after the
        ''' values have changed.
        ''' </summary>
        Private ReadOnly m_Defaults As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        'Values

        Public Property Key(ByVal Name As String) As Keys
            Get
                ' Each typed property passes its type name and empty value; the same pair must be
                ' used by OptionTransfer subclasses and by the registry parser below.
                Return GetValue("Key", Name, Keys.None)
            End Get
            Set(ByVal Value As Keys)
                SetValue("Key", Name, Value)
            End Set
        End Property

        Public Property Color(ByVal Name As String) As Color
            Get
                Return GetValue("Color", Name, Drawing.Color.Empty)
            End Get
            Set(ByVal Value As Color)
                SetValue("Color", Name, Value)
            End Set
        End Property

        ''' <summary>Path of a sound file; "" = none.</summary>
        Public Property Sound(ByVal Name As String) As String
            Get
                Return GetValue("Sound", Name, "")
            End Get
            Set(ByVal Value As String)
                SetValue("Sound", Name, Value)
            End Set
        End Property

        Public Property Text(ByVal Name As String) As String
            Get
                Return GetValue("Text", Name, "")
            End Get
            Set(ByVal Value As String)
                SetValue("Text", Name, Value)
            End Set
        End Property

        ''' <summary>Path of an image file; "" = none.</summary>
        Public Property Picture(ByVal Name As String) As String
            Get
                Return GetValue("Picture", Name, "")
            End Get
            Set(ByVal Value As String)
                SetValue("Picture", Name, Value)
            End Set
        End Property

        Public Property Time(ByVal Name As String) As TimeSpan
            Get
                Return GetValue("Time", Name, TimeSpan.Zero)
            End Get
            Set(ByVal Value As TimeSpan)
                SetValue("Time", Name, Value)
            End Set
        End Property

        Public Property ClockDirection(ByVal Name As String) As Timing.TimeKeeper.CountDirectionEnum
            Get
                ' Down is what a name with neither value nor default gives.
                Return GetValue("ClockDirection", Name, Timing.TimeKeeper.CountDirectionEnum.Down)
            End Get
            Set(ByVal Value As Timing.TimeKeeper.CountDirectionEnum)
                SetValue("ClockDirection", Name, Value)
            End Set
        End Property

        Public Property DigitType(ByVal Name As String) As LED.LEDTypeEnum
            Get
                Return GetValue("DigitType", Name, LED.LEDTypeEnum.Segments)
            End Get
            Set(ByVal Value As LED.LEDTypeEnum)
                SetValue("DigitType", Name, Value)
            End Set
        End Property

        'Defaults (setting a default also sets the value)

        Public Property KeyDefault(ByVal Name As String) As Keys
            Get
                ' Reads only the default, ignoring any value set since.
                Return GetDefault("Key", Name, Keys.None)
            End Get
            Set(ByVal Value As Keys)
                ' Also overwrites the current value, so setting defaults at start-up gives every
                ' option a value.
                SetDefault("Key", Name, Value)
            End Set
        End Property

        Public Property ColorDefault(ByVal Name As String) As Color
            Get
                Return GetDefault("Color", Name, Drawing.Color.Empty)
            End Get
            Set(ByVal Value As Color)
                SetDefault("Color", Name, Value)
            End Set
        End Property

        Public Property SoundDefault(ByVal Name As String) As String
            Get
                Return GetDefault("Sound", Name, "")
            End Get
            Set(ByVal Value As String)
                SetDefault("Sound", Name, Value)
            End Set
        End Property

        Public Property TextDefault(ByVal Name As String) As String
            Get
                Return GetDefault("Text", Name, "")
            End Get
            Set(ByVal Value As String)
                SetDefault("Text", Name, Value)
            End Set
        End Property

        Public Property PictureDefault(ByVal Name As String) As String
            Get
                Return GetDefault("Picture", Name, "")
            End Get
            Set(ByVal Value As String)
                SetDefault("Picture", Name, Value)
            End Set
        End Property

        Public Property TimeDefault(ByVal Name As String) As TimeSpan
            Get
                Return GetDefault("Time", Name, TimeSpan.Zero)
            End Get
            Set(ByVal Value As TimeSpan)
                SetDefault("Time", Name, Value)
            End Set
        End Property

        Public Property ClockDirectionDefault(ByVal Name As String) As Timing.TimeKeeper.CountDirectionEnum
            Get
                Return GetDefault("ClockDirection", Name, Timing.TimeKeeper.CountDirectionEnum.Down)
            End Get
            Set(ByVal Value As Timing.TimeKeeper.CountDirectionEnum)
                SetDefault("ClockDirection", Name, Value)
            End Set
        End Property

        Public Property DigitTypeDefault(ByVal Name As String) As LED.LEDTypeEnum
            Get
                Return GetDefault("DigitType", Name, LED.LEDTypeEnum.Segments)
            End Get
            Set(ByVal Value As LED.LEDTypeEnum)
                SetDefault("DigitType", Name, Value)
            End Set
        End Property

        Friend Function GetValue(Of T)(ByVal TypeName As String, ByVal Name As String, ByVal Empty As T) As T
            Dim Value As Object = Nothing
            ' The stored object is cast to T, so a value must have been stored under the type name
            ' whose property asks for it.
            If m_Values.TryGetValue(TypeName & "." & Name, Value) Then Return CType(Value, T)
            ' E.g. Key "Horn" with default F1 and no value gives F1; with neither it gives
            ' Keys.None.
            Return GetDefault(TypeName, Name, Empty)
        End Function

        Friend Function GetDefault(Of T)(ByVal TypeName As String, ByVal Name As String, ByVal Empty As T) As T
            Dim Value As Object = Nothing
            If m_Defaults.TryGetValue(TypeName & "." & Name, Value) Then Return CType(Value, T)
            Return Empty
        End Function

        Friend Sub SetValue(ByVal TypeName As String, ByVal Name As String, ByVal Value As Object)
            ' Replaces any existing value; the default is left as it is.
            m_Values(TypeName & "." & Name) = Value
        End Sub

        Private Sub SetDefault(ByVal TypeName As String, ByVal Name As String, ByVal Value As Object)
            m_Defaults(TypeName & "." & Name) = Value
            ' Replaces a value the user may have set.
            m_Values(TypeName & "." & Name) = Value
        End Sub

        ''' <summary>Replaces all values and defaults with those of Other.</summary>
        Public Sub Copy(ByVal Other As OptionStore)
            ' Both dictionaries are emptied first, so names that only this store had are dropped.
            m_Values.Clear()
            m_Defaults.Clear()
            For Each Pair As KeyValuePair(Of String, Object) In Other.m_Values
                ' Add cannot meet a duplicate: the source keys are already unique under the same
                ' case-insensitive comparer.
                m_Values.Add(Pair.Key, Pair.Value)
            Next
            For Each Pair As KeyValuePair(Of String, Object) In Other.m_Defaults
                m_Defaults.Add(Pair.Key, Pair.Value)
            Next
        End Sub

        ''' <summary>
        ''' Writes every value as a string named "Type.Name" under HKCU\Software\AppName\Options:
        ''' keys and enums as integers, colours as ToArgb, times as ticks, the rest as is.
        ''' </summary>
        Public Sub SaveToRegistry(ByVal AppName As String)
            ' CreateSubKey opens the key, or creates it if missing.
            Using RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\" & AppName & "\Options")
                ' Only values are written; defaults are not saved, so they come from the code
                ' again on each start.
                For Each Pair As KeyValuePair(Of String, Object) In m_Values
                    Dim Value As Object = Pair.Value
                    If TypeOf Value Is Color Then
                        ' E.g. Color.Red gives -65536, written "-65536"; LoadFromRegistry reads it
                        ' back with Color.FromArgb.
                        Value = DirectCast(Value, Color).ToArgb()
                    ElseIf TypeOf Value Is TimeSpan Then
                        ' E.g. 90 seconds is 900000000 ticks.
                        Value = DirectCast(Value, TimeSpan).Ticks
                    ElseIf TypeOf Value Is [Enum] Then
                        ' Covers Keys, CountDirectionEnum and LEDTypeEnum alike; LoadFromRegistry
                        ' casts the number back by the name's type prefix.
                        Value = CInt(Value)
                    End If
                    ' Strings (Sound, Text, Picture) fall through unchanged.
                    RegKey.SetValue(Pair.Key, CStr(Value))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Reads back every value saved by SaveToRegistry. Values of an unknown type or that do not
        ''' convert are skipped.
        ''' </summary>
        Public Sub LoadFromRegistry(ByVal AppName As String)
            Using RegKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & AppName & "\Options")
                ' With no saved options, the values already in the store stay as they are.
                If RegKey Is Nothing Then Return
                For Each ValueName As String In RegKey.GetValueNames()
                    Dim sText As String = CStr(RegKey.GetValue(ValueName))
                    Dim Value As Object = Nothing
                    Try
                        ' The type is the text before the first dot, lowercased so that the match
                        ' is case-insensitive like the dictionaries. E.g. "Key.Horn" gives "key";
                        ' a name without a dot gives "", which matches no case and is skipped.
                        Select Case ValueName.Substring(0, Math.Max(0, ValueName.IndexOf("."c))).ToLowerInvariant()
                            Case "key" : Value = CType(Integer.Parse(sText), Keys)
                            Case "color" : Value = Drawing.Color.FromArgb(Integer.Parse(sText))
                            Case "sound", "text", "picture" : Value = sText
                            Case "time" : Value = New TimeSpan(Long.Parse(sText))
                            Case "clockdirection" : Value = CType(Integer.Parse(sText), Timing.TimeKeeper.CountDirectionEnum)
                            ' The number is cast without a range check, so it is kept as it is.
                            Case "digittype" : Value = CType(Integer.Parse(sText), LED.LEDTypeEnum)
                        End Select
                    Catch ex As FormatException
                        ' corrupt: skipped
                    Catch ex As OverflowException
                        ' corrupt: skipped
                    End Try
                    ' The full registry name is reused as the dictionary key, so it is found again
                    ' by the same type and name; defaults are left untouched.
                    If Value IsNot Nothing Then m_Values(ValueName) = Value
                Next
            End Using
        End Sub

    End Class

End Namespace
