Imports Microsoft.VisualBasic.PowerPacks

Namespace Common

    ''' <summary>
    ''' Stretches a form's layout with its client area: RecordProps records the designed bounds
    ''' and font sizes, StretchProps scales them to the current client size.
    ''' </summary>
    Public Class Stretch

        ' Recorded Bounds, and the font size (controls) or border width (shapes).
        Private Structure Recorded
            Public Bounds As Rectangle
            Public Size As Single
        End Structure

        Private m_Form As Control
        Private m_Exclude As Control
        Private m_ClientSize As Size
        Private m_Controls As New Dictionary(Of Control, Recorded)
        Private m_Shapes As New Dictionary(Of Shape, Recorded)

        ''' <param name="Exclude">A control (with its children) not to stretch; may be Nothing.</param>
        Public Sub New(ByVal Form As Control, ByVal Exclude As Control)
            m_Form = Form
            m_Exclude = Exclude
        End Sub

        ''' <summary>Records the client size and every child control and shape as they are now.</summary>
        Public Sub RecordProps()
            m_Controls.Clear()
            m_Shapes.Clear()
            m_ClientSize = m_Form.ClientSize
            RecordChildren(m_Form)
        End Sub

        Private Sub RecordChildren(ByVal Parent As Control)
            For Each oControl As Control In Parent.Controls
                If oControl Is m_Exclude Then Continue For
                m_Controls(oControl) = New Recorded With {.Bounds = oControl.Bounds, .Size = oControl.Font.Size}

                If TypeOf oControl Is ShapeContainer Then
                    For Each oShape As Shape In CType(oControl, ShapeContainer).Shapes
                        m_Shapes(oShape) = New Recorded With {.Bounds = oShape.Bounds, .Size = oShape.BorderWidth}
                    Next
                End If
                RecordChildren(oControl)
            Next
        End Sub

        ''' <summary>
        ''' Scales the recorded items from the recorded client size to the current one.
        ''' OnlyThis: the one control to scale (with its shapes), or Nothing for all.
        ''' </summary>
        Public Sub StretchProps(ByVal OnlyThis As Control)
            Dim oSize As Size = m_Form.ClientSize
            ' A minimized form has no client area; there is nothing to fit then.
            If oSize.Width = 0 OrElse oSize.Height = 0 OrElse m_ClientSize.Width = 0 OrElse m_ClientSize.Height = 0 Then Return

            Dim sngX As Single = oSize.Width / m_ClientSize.Width
            Dim sngY As Single = oSize.Height / m_ClientSize.Height
            Dim sngFont As Single = Math.Min(sngX, sngY)

            For Each oItem As KeyValuePair(Of Control, Recorded) In m_Controls
                Dim oControl As Control = oItem.Key
                If OnlyThis IsNot Nothing AndAlso oControl IsNot OnlyThis Then Continue For
                oControl.Bounds = Scale(oItem.Value.Bounds, sngX, sngY)
                Dim sngSize As Single = oItem.Value.Size * sngFont
                If oControl.Font.Size <> sngSize Then
                    oControl.Font = New Font(oControl.Font.FontFamily, sngSize, oControl.Font.Style, oControl.Font.Unit)
                End If
            Next

            For Each oItem As KeyValuePair(Of Shape, Recorded) In m_Shapes
                Dim oShape As Shape = oItem.Key
                If OnlyThis IsNot Nothing AndAlso oShape.Parent IsNot OnlyThis Then Continue For
                Dim rBounds As Rectangle = Scale(oItem.Value.Bounds, sngX, sngY)
                oShape.Location = rBounds.Location
                oShape.Size = rBounds.Size
                oShape.BorderWidth = Math.Max(1, CInt(oItem.Value.Size * sngFont))
            Next
        End Sub

        ' Scales both edges, so that items which touched still touch after rounding.
        Private Shared Function Scale(ByVal Bounds As Rectangle, ByVal X As Single, ByVal Y As Single) As Rectangle
            Return Rectangle.FromLTRB(CInt(Bounds.Left * X), CInt(Bounds.Top * Y), CInt(Bounds.Right * X), CInt(Bounds.Bottom * Y))
        End Function

    End Class

End Namespace
