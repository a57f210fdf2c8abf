Namespace Options

    ''' <summary>
    ''' Shared base of the select controls: a caption label naming the option plus the input
    ''' controls of the derived class, which places them all in ArrangeControls.
    ''' </summary>
    Public MustInherit Class SelectBase
        Inherits UserControl

        ''' <summary>The label that names the option.</summary>
        Protected ReadOnly Caption As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
        Private m_Scaling As Boolean

        Protected Sub New()
            ' The options pages lay the selects over their own background.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(Caption)
        End Sub

        ''' <summary>
        ''' Places the caption and the inputs. Called on every resize and whenever a property that
        ''' changes the layout is set.
        ''' </summary>
        Protected MustOverride Sub ArrangeControls()

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If Not m_Scaling Then ArrangeControls()
        End Sub

        ''' <summary>
        ''' When the form autoscales, the framework scales the children after this control, so they
        ''' must not be re-arranged for the new size in between (they would be scaled twice).
        ''' </summary>
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            m_Scaling = True
            MyBase.ScaleControl(factor, specified)
            m_Scaling = False
        End Sub

        ''' <summary>Height of a caption that sits above the inputs.</summary>
        Protected ReadOnly Property CaptionHeight() As Integer
            Get
                Return Caption.Font.Height + 2
            End Get
        End Property

        ''' <summary>Puts Input at X with the given width, centred vertically in Top..Top+RowHeight.</summary>
        Protected Shared Sub PlaceInRow(ByVal Input As Control, ByVal X As Integer, ByVal Width As Integer, ByVal Top As Integer, ByVal RowHeight As Integer)
            Input.SetBounds(X, Top + Math.Max(0, (RowHeight - Input.Height) \ 2), Math.Max(0, Width), Input.Height)
        End Sub

        ''' <summary>A button that keeps the normal button colour on a transparent select.</summary>
        Protected Shared Function NewButton() As Button
            Return New Button With {.BackColor = SystemColors.Control, .UseVisualStyleBackColor = True}
        End Function

    End Class

    ''' <summary>
    ''' A select laid out in one row: the caption of LabelWidth, then the input box of BoxWidth.
    ''' </summary>
    Public MustInherit Class RowSelect
        Inherits SelectBase

        Private m_Input As Control
        Private m_LabelWidth As Integer = 100
        Private m_BoxWidth As Integer = 100

        ''' <summary>Adds the input box, which the derived class creates.</summary>
        Protected Sub AddInput(ByVal Input As Control)
            m_Input = Input
            Controls.Add(Input)
        End Sub

        Public Property LabelWidth() As Integer
            Get
                Return m_LabelWidth
            End Get
            Set(ByVal Value As Integer)
                m_LabelWidth = Value
                ArrangeControls()
            End Set
        End Property

        Public Property BoxWidth() As Integer
            Get
                Return m_BoxWidth
            End Get
            Set(ByVal Value As Integer)
                m_BoxWidth = Value
                ArrangeControls()
            End Set
        End Property

        Protected Overrides Sub ArrangeControls()
            Caption.SetBounds(0, 0, m_LabelWidth, Height)
            PlaceInRow(m_Input, m_LabelWidth, m_BoxWidth, 0, Height)
        End Sub

    End Class

End Namespace
