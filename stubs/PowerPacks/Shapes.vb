' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the shapes the designer uses,
' drawn and hit-tested by their ShapeContainer. Own code, only the members the callers use.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' PowerPacks' FillStyle also lists hatch patterns besides Transparent and Solid; this stub has
    ''' only these two, and SimpleShape.Draw fills only when the style is Solid.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    ''' <summary>A shape drawn by its Parent container; every property change repaints the parent.</summary>
    Public MustInherit Class Shape
        Inherits Component

        Private m_Visible As Boolean = True
        Private m_Bounds As Rectangle
        Private m_BorderColor As Color = Color.Black
        Private m_BorderWidth As Integer = 1
        Private m_SelectionColor As Color = SystemColors.Highlight
        Private m_Parent As ShapeContainer

        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        Public Event PreviewKeyDown As PreviewKeyDownEventHandler

        Public Property Name As String = ""

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value : Repaint()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return m_Bounds.Location
            End Get
            Set(ByVal value As Point)
                m_Bounds.Location = value : Repaint()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_Bounds.Size
            End Get
            Set(ByVal value As Size)
                m_Bounds.Size = value : Repaint()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return m_Bounds.X
            End Get
            Set(ByVal value As Integer)
                Location = New Point(value, m_Bounds.Y)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return m_Bounds.Y
            End Get
            Set(ByVal value As Integer)
                Location = New Point(m_Bounds.X, value)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_Bounds.Width
            End Get
            Set(ByVal value As Integer)
                Size = New Size(value, m_Bounds.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return m_Bounds.Height
            End Get
            Set(ByVal value As Integer)
                Size = New Size(m_Bounds.Width, value)
            End Set
        End Property

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return m_Bounds
            End Get
        End Property

        Public Property BorderColor As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal value As Color)
                m_BorderColor = value : Repaint()
            End Set
        End Property

        ''' <summary>Border thickness in px, drawn inside Bounds; 0 = no border.</summary>
        Public Property BorderWidth As Integer
            Get
                Return m_BorderWidth
            End Get
            Set(ByVal value As Integer)
                m_BorderWidth = Math.Max(0, value) : Repaint()
            End Set
        End Property

        ''' <summary>Colour of the dotted frame round the focused shape; Transparent = none.</summary>
        Public Property SelectionColor As Color
            Get
                Return m_SelectionColor
            End Get
            Set(ByVal value As Color)
                m_SelectionColor = value : Repaint()
            End Set
        End Property

        ''' <summary>The container drawing this shape; set by its Shapes collection.</summary>
        Public Property Parent As ShapeContainer
            Get
                Return m_Parent
            End Get
            Friend Set(ByVal value As ShapeContainer)
                m_Parent = value
            End Set
        End Property

        Protected Sub Repaint()
            If m_Parent IsNot Nothing Then m_Parent.Invalidate()
        End Sub

        ''' <summary>
        ''' The outline's centre line: Bounds shrunk by half the border so the border stays inside
        ''' (less half a pixel, as whole coordinates are pixel centres).
        ''' </summary>
        Protected Function InnerRect() As RectangleF
            Dim w As Single = m_BorderWidth
            Return New RectangleF(m_Bounds.X + (w - 1) / 2, m_Bounds.Y + (w - 1) / 2, Math.Max(1, m_Bounds.Width - w), Math.Max(1, m_Bounds.Height - w))
        End Function

        Friend MustOverride Sub Draw(ByVal g As Graphics)
        Friend MustOverride Function HitTest(ByVal pt As Point) As Boolean

        Friend Sub OnClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub OnEnter(ByVal e As EventArgs)
            RaiseEvent Enter(Me, e)
        End Sub

        Friend Sub OnPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            RaiseEvent PreviewKeyDown(Me, e)
        End Sub

    End Class

    ''' <summary>A closed shape with an optional fill; drawing and hit-testing come from its outline path.</summary>
    Public MustInherit Class SimpleShape
        Inherits Shape

        Private m_FillColor As Color = Color.Transparent
        Private m_FillStyle As FillStyle = FillStyle.Transparent

        Public Property FillColor As Color
            Get
                Return m_FillColor
            End Get
            Set(ByVal value As Color)
                m_FillColor = value : Repaint()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return m_FillStyle
            End Get
            Set(ByVal value As FillStyle)
                m_FillStyle = value : Repaint()
            End Set
        End Property

        Protected MustOverride Function Outline() As GraphicsPath

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using path As GraphicsPath = Outline()
                If m_FillStyle = FillStyle.Solid Then
                    Using b As New SolidBrush(m_FillColor)
                        g.FillPath(b, path)
                    End Using
                End If
                If BorderWidth > 0 Then
                    Using p As New Pen(BorderColor, BorderWidth)
                        g.DrawPath(p, path)
                    End Using
                End If
            End Using
        End Sub

        ''' <summary>A filled shape is hit anywhere inside; a hollow one only on its border.</summary>
        Friend Overrides Function HitTest(ByVal pt As Point) As Boolean
            Using path As GraphicsPath = Outline()
                If m_FillStyle = FillStyle.Solid AndAlso path.IsVisible(pt) Then Return True
                Using p As New Pen(Color.Black, Math.Max(BorderWidth, 3))
                    Return path.IsOutlineVisible(pt, p)
                End Using
            End Using
        End Function

    End Class

    Public Class RectangleShape
        Inherits SimpleShape

        Private m_CornerRadius As Integer

        ''' <summary>Radius of the rounded corners in px (0 = square corners).</summary>
        Public Property CornerRadius As Integer
            Get
                Return m_CornerRadius
            End Get
            Set(ByVal value As Integer)
                m_CornerRadius = Math.Max(0, value) : Repaint()
            End Set
        End Property

        Protected Overrides Function Outline() As GraphicsPath
            Dim r As RectangleF = InnerRect()
            Dim path As New GraphicsPath
            Dim d As Single = Math.Min(2 * m_CornerRadius, Math.Min(r.Width, r.Height))
            If d < 1 Then
                path.AddRectangle(r)
            Else
                path.AddArc(r.X, r.Y, d, d, 180, 90)
                path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function

    End Class

    Public Class OvalShape
        Inherits SimpleShape

        Protected Overrides Function Outline() As GraphicsPath
            Dim path As New GraphicsPath
            path.AddEllipse(InnerRect())
            Return path
        End Function

    End Class

End Namespace
