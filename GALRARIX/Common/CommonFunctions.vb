Imports Microsoft.VisualBasic.PowerPacks

Namespace Common

    Public NotInheritable Class CommonFunctions

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Scales the shapes in a ShapeContainer the way Control.ScaleControl scales a control:
        ''' X, Y, Width and Height each only when Specified includes it. Call it from a form's
        ''' ScaleControl override, since shapes are not controls and are not scaled with them.
        ''' </summary>
        Public Shared Sub ScaleShapes(ByVal Container As ShapeContainer, ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
            For Each oShape As Shape In Container.Shapes
                Dim oLocation As Point = oShape.Location
                Dim oSize As Size = oShape.Size
                If (Specified And BoundsSpecified.X) <> 0 Then oLocation.X = CInt(oLocation.X * Factor.Width)
                If (Specified And BoundsSpecified.Y) <> 0 Then oLocation.Y = CInt(oLocation.Y * Factor.Height)
                If (Specified And BoundsSpecified.Width) <> 0 Then oSize.Width = CInt(oSize.Width * Factor.Width)
                If (Specified And BoundsSpecified.Height) <> 0 Then oSize.Height = CInt(oSize.Height * Factor.Height)
                oShape.Location = oLocation
                oShape.Size = oSize
            Next
        End Sub

    End Class

End Namespace
