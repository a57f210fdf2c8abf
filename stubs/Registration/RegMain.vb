' Stand-in for the licence check (no licence server here): every feature is refused, whatever the
' key, setting or start. Own code.

Namespace GALRARIX.Registration

    Public Class RegMain

        Public Enum Features
            ControlScreen
        End Enum

        Public Enum FeatureStateReturn
            Enable
            Disable
        End Enum

        ''' <summary>Always Disable; tells the user the feature is not in this version.</summary>
        Public Function FeatureEnable(ByVal Feature As Features, ByVal FeatureName As String) As FeatureStateReturn
            MsgBox("""" & FeatureName & """ is not available in this version.", MsgBoxStyle.Information)
            Return FeatureStateReturn.Disable
        End Function

    End Class

End Namespace
