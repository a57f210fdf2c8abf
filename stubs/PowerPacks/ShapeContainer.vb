' Stand-in for Microsoft.VisualBasic.PowerPacks.ShapeContainer (not to be had here): a control that
' draws its shapes over the parent's BackColor and passes mouse and key events on to them. Own code.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>The shapes of a container, front first; adding one sets its Parent.</summary>
    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private m_Owner As ShapeContainer

        Friend Sub New(ByVal Owner As ShapeContainer)
            m_Owner = Owner
        End Sub

        Public Sub AddRange(ByVal Shapes() As Shape)
            For Each s As Shape In Shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = m_Owner
            m_Owner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            m_Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each s As Shape In Me
                s.Parent = Nothing
            Next
            MyBase.ClearItems()
            m_Owner.Invalidate()
        End Sub

    End Class

    ''' <summary>
    ''' Draws its visible shapes (the first in Shapes on top). A mouse press on a shape focuses the
    ''' container and that shape (raising the shape's Enter when it changes); a click raises its Click;
    ''' PreviewKeyDown goes to the container's handlers and then to the focused shape's.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private m_Shapes As ShapeCollection
        Private m_FocusedShape As Shape
        Private m_PressedShape As Shape

        Public Sub New()
            m_Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return m_Shapes
            End Get
        End Property

        ''' <summary>The topmost visible shape under pt, or Nothing.</summary>
        Private Function ShapeAt(ByVal pt As Point) As Shape
            For Each s As Shape In m_Shapes
                If s.Visible AndAlso s.HitTest(pt) Then Return s
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For i As Integer = m_Shapes.Count - 1 To 0 Step -1
                If m_Shapes(i).Visible Then m_Shapes(i).Draw(e.Graphics)
            Next
            Dim f As Shape = m_FocusedShape
            If Focused AndAlso f IsNot Nothing AndAlso f.Visible AndAlso f.SelectionColor.A > 0 Then
                Using p As New Pen(f.SelectionColor)
                    p.DashStyle = DashStyle.Dot
                    e.Graphics.SmoothingMode = SmoothingMode.None
                    e.Graphics.DrawRectangle(p, f.Left - 2, f.Top - 2, f.Width + 3, f.Height + 3)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            m_PressedShape = ShapeAt(e.Location)
            If m_PressedShape IsNot Nothing Then
                Focus()
                If m_PressedShape IsNot m_FocusedShape Then
                    m_FocusedShape = m_PressedShape
                    Invalidate()
                    m_FocusedShape.OnEnter(EventArgs.Empty)
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim s As Shape = m_PressedShape
            m_PressedShape = Nothing
            If s IsNot Nothing AndAlso s Is ShapeAt(e.Location) Then s.OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            MyBase.OnPreviewKeyDown(e)
            If m_FocusedShape IsNot Nothing Then m_FocusedShape.OnPreviewKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ' Coming back later enters the shape again.
            m_FocusedShape = Nothing
            Invalidate()
            MyBase.OnLeave(e)
        End Sub

    End Class

End Namespace
