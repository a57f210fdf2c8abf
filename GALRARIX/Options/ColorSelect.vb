Namespace Options

    ''' <summary>
    ''' Chooses a colour: the caption above, a swatch showing SelectedColor and a button that opens
    ''' a ColorDialog.
    ''' </summary>
    Public Class ColorSelect
        Inherits SelectBase

        ''' <summary>
        ''' The swatch only shows the colour; m_Color is what SelectedColor returns.
        ''' </summary>
        Private ReadOnly m_Swatch As New Panel With {.BorderStyle = BorderStyle.FixedSingle}
        Private WithEvents m_Change As Button = NewButton()
        Private m_Color As Color = Color.Empty

        ''' <summary>Raised when the user has chosen a colour in the dialog.</summary>
        Public Event ColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)

        Public Sub New()
            Caption.TextAlign = ContentAlignment.TopLeft
            Controls.Add(m_Swatch)
            Controls.Add(m_Change)
        End Sub

        Public Property SelectedColor() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal Value As Color)
                ' Setting the colour in code does not raise ColorChanged; only the dialog in
                ' m_Change_Click does.
                m_Color = Value
                m_Swatch.BackColor = Value
            End Set
        End Property

        Public Property ColorLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property ChangeButtonText() As String
            Get
                Return m_Change.Text
            End Get
            Set(ByVal Value As String)
                m_Change.Text = Value
            End Set
        End Property

        Protected Overrides Sub ArrangeControls()
            Dim iTop As Integer = CaptionHeight
            ' The swatch is a square as tall as the space under the caption, clamped at 0 when the
            ' control is shorter than the caption. E.g. Width 200, Height 40, CaptionHeight 15:
            ' side 25, swatch at (0,15) 25×25, button at x 28, 172 wide.
            Dim iSide As Integer = Math.Max(0, Height - iTop)
            Caption.SetBounds(0, 0, Width, iTop)
            m_Swatch.SetBounds(0, iTop, iSide, iSide)
            m_Change.SetBounds(iSide + 3, iTop, Math.Max(0, Width - iSide - 3), iSide)
        End Sub

        Private Sub m_Change_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Change.Click
            ' The dialog opens on the current colour, and Using disposes it on every path.
            Using Dialog As New ColorDialog With {.Color = SelectedColor, .FullOpen = True}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then
                    ' Cancelling leaves the colour unchanged and raises nothing.
                    SelectedColor = Dialog.Color
                    RaiseEvent ColorChanged(Me, Dialog.Color)
                End If
            End Using
        End Sub

    End Class

End Namespace
