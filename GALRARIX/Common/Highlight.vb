Imports System.ComponentModel

Namespace Common

    ''' <summary>
    ''' A coloured box (BackColor) that sits just behind the selected element and sticks out around it by
    ''' Thickness * ThicknessProportion pixels, either filled or as a frame only.
    ''' </summary>
    Public Class Highlight
        Inherits Control

        Private m_Element As Control
        Private m_Solid As Boolean
        Private m_HideHighlight As Boolean
        Private m_Thickness As Long = 2
        Private m_ThicknessProportion As Single = 1.0F

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub

        ''' <summary>True: the box is never shown (the selection is still kept).</summary>
        Public Property HideHighlight() As Boolean
            Get
                Return m_HideHighlight
            End Get
            Set(ByVal value As Boolean)
                m_HideHighlight = value
                ShowBox()
            End Set
        End Property

        ''' <summary>Width of the box around the element in pixels (before ThicknessProportion).</summary>
        Public Property Thickness() As Long
            Get
                Return m_Thickness
            End Get
            Set(ByVal value As Long)
                m_Thickness = value
                ShowBox()
            End Set
        End Property

        Public Property ThicknessProportion() As Single
            Get
                Return m_ThicknessProportion
            End Get
            Set(ByVal value As Single)
                m_ThicknessProportion = value
                ShowBox()
            End Set
        End Property

        ''' <summary>The selected element, Nothing when none.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Element() As Control
            Get
                Return m_Element
            End Get
        End Property

        ''' <summary>
        ''' Puts the box around Element (Nothing: hides it and clears the selection). Solid fills the whole box,
        ''' otherwise only a frame is drawn.
        ''' </summary>
        Public Sub SelectedElement(ByVal Element As Control, ByVal Solid As Boolean)
            m_Element = Element
            m_Solid = Solid
            ShowBox()
        End Sub

        Public Sub SelectNothing()
            SelectedElement(Nothing, m_Solid)
        End Sub

        ''' <summary>Places, shapes and shows or hides the box for the current selection.</summary>
        Private Sub ShowBox()
            If m_Element Is Nothing OrElse m_Element.Parent Is Nothing OrElse m_HideHighlight Then
                Visible = False
                Return
            End If

            'Same parent as the element, directly behind it
            Dim oParent As Control = m_Element.Parent
            If Parent IsNot oParent Then Parent = oParent
            Dim iIndex As Integer = oParent.Controls.GetChildIndex(m_Element)
            If oParent.Controls.GetChildIndex(Me) > iIndex Then iIndex += 1
            oParent.Controls.SetChildIndex(Me, iIndex)

            Dim iWidth As Integer = Math.Max(1, CInt(m_Thickness * m_ThicknessProportion))
            Bounds = Rectangle.Inflate(m_Element.Bounds, iWidth, iWidth)

            'A frame is the box without its inside, so what is behind shows through
            Dim oOldRegion As Region = Region
            If m_Solid Then
                Region = Nothing
            Else
                Dim oFrame As New Region(New Rectangle(0, 0, Width, Height))
                oFrame.Exclude(New Rectangle(iWidth, iWidth, Width - 2 * iWidth, Height - 2 * iWidth))
                Region = oFrame
            End If
            If oOldRegion IsNot Nothing Then oOldRegion.Dispose()

            Visible = True
            Invalidate()
        End Sub

    End Class

End Namespace
