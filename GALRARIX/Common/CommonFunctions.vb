Imports Microsoft.VisualBasic.PowerPacks

Namespace Common

    Public NotInheritable Class CommonFunctions

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Scales the shapes in a ShapeContainer as the form's child controls are scaled: when the
        ''' form scales its width (Specified holds Width), the shapes' X and Width scale with it, and
        ''' likewise Y and Height with its height. Call it from a form's ScaleControl override, since
        ''' shapes are not controls and are not scaled with them.
        ''' </summary>
        Public Shared Sub ScaleShapes(ByVal Container As ShapeContainer, ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
            Dim sngX As Single = If((Specified And BoundsSpecified.Width) <> 0, Factor.Width, 1)
            Dim sngY As Single = If((Specified And BoundsSpecified.Height) <> 0, Factor.Height, 1)
            For Each oShape As Shape In Container.Shapes
                oShape.Location = New Point(CInt(oShape.Left * sngX), CInt(oShape.Top * sngY))
                oShape.Size = New Size(CInt(oShape.Width * sngX), CInt(oShape.Height * sngY))
            Next
        End Sub

    End Class

End Namespace
