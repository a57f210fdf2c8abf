Imports System.ComponentModel

Namespace Options

    ''' <summary>
    ''' A caption and a text box. Text is the box's text; the control's TextChanged is raised
    ''' whenever the box's text changes.
    ''' </summary>
    Public Class TextSelect
        Inherits RowSelect

        ''' <summary>
        ''' WithEvents lets m_Box_TextChanged receive the box's TextChanged.
        ''' </summary>
        Private WithEvents m_Box As New TextBox

        Public Sub New()
            AddInput(m_Box)
        End Sub

        ''' <summary>
        ''' Text reads and writes the box instead of the control's own text. The attributes keep it
        ''' in the property grid and in designer-written code.
        ''' </summary>
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text() As String
            Get
                Return m_Box.Text
            End Get
            Set(ByVal Value As String)
                m_Box.Text = Value
            End Set
        End Property

        Public Property TextLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property MaxLength() As Integer
            Get
                Return m_Box.MaxLength
            End Get
            Set(ByVal Value As Integer)
                m_Box.MaxLength = Value
            End Set
        End Property

        Public Property SelectionStart() As Integer
            Get
                Return m_Box.SelectionStart
            End Get
            Set(ByVal Value As Integer)
                m_Box.SelectionStart = Value
            End Set
        End Property

        Public Property SelectionLength() As Integer
            Get
                Return m_Box.SelectionLength
            End Get
            Set(ByVal Value As Integer)
                m_Box.SelectionLength = Value
            End Set
        End Property

        ''' <summary>
        ''' The box's change is raised as the control's own TextChanged. Setting Text from code goes
        ''' through the box, so it raises the event too, unlike SoundSelect, whose event comes only
        ''' from its buttons.
        ''' </summary>
        Private Sub m_Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.TextChanged
            OnTextChanged(e)
        End Sub

    End Class

End Namespace
