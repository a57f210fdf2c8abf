Namespace Options

    ''' <summary>
    ''' Chooses a sound file: the caption above; below it the file name and the Change (a *.wav
    ''' file), Clear (none) and Default (DefaultSound) buttons.
    ''' </summary>
    Public Class SoundSelect
        Inherits SelectBase

        ''' <summary>
        ''' Read-only, so the sound changes only through the three buttons. The box shows the file
        ''' name, while m_Sound keeps the full path.
        ''' </summary>
        Private ReadOnly m_FileName As New TextBox With {.ReadOnly = True, .BackColor = SystemColors.Window}
        ''' <summary>
        ''' WithEvents ties each button's Click to its handler below.
        ''' </summary>
        Private WithEvents m_Change As Button = NewButton()
        Private WithEvents m_Clear As Button = NewButton()
        Private WithEvents m_Default As Button = NewButton()
        ''' <summary>
        ''' Never Nothing, because the Sound setter turns Nothing into "".
        ''' </summary>
        Private m_Sound As String = ""
        ''' <summary>
        ''' Width of the file name box in pixels. The three buttons share the width that is left.
        ''' </summary>
        Private m_FileNameWidth As Integer = 100

        ''' <summary>Raised when the user has changed the sound with one of the buttons.</summary>
        Public Event SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)

        Public Sub New()
            Caption.TextAlign = ContentAlignment.TopLeft
            ' The caption comes from the base class. The file box and the three buttons are added
            ' here so that ArrangeControls can place them below it.
            Controls.AddRange(New Control() {m_FileName, m_Change, m_Clear, m_Default})
        End Sub

        ''' <summary>Path of the sound file; "" = none. Only the file name is shown.</summary>
        Public Property Sound() As String
            Get
                Return m_Sound
            End Get
            Set(ByVal Value As String)
                ' Setting Sound from code raises no SoundChanged; only UserSets does. Nothing is
                ' stored as "", so the getter and the event never give Nothing.
                m_Sound = If(Value, "")
                m_FileName.Text = IO.Path.GetFileName(m_Sound)
            End Set
        End Property

        ''' <summary>The sound the Default button sets.</summary>
        Public Property DefaultSound() As String = ""

        Public Property SoundLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property FileNameWidth() As Integer
            Get
                Return m_FileNameWidth
            End Get
            Set(ByVal Value As Integer)
                m_FileNameWidth = Value
                ' Lays out again at once, so the buttons take their new widths.
                ArrangeControls()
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

        Public Property ClearButtonText() As String
            Get
                Return m_Clear.Text
            End Get
            Set(ByVal Value As String)
                m_Clear.Text = Value
            End Set
        End Property

        Public Property DefaultButtonText() As String
            Get
                Return m_Default.Text
            End Get
            Set(ByVal Value As String)
                m_Default.Text = Value
            End Set
        End Property

        Protected Overrides Sub ArrangeControls()
            Const Gap As Integer = 6
            Dim iTop As Integer = CaptionHeight
            ' Row height under the caption. It is held at 0 when the control is shorter than the
            ' caption, so no negative height is passed.
            Dim iRow As Integer = Math.Max(0, Height - iTop)
            ' The three buttons share the width left after the file box and three gaps. Example:
            ' Width 400 and FileNameWidth 100 give (400 - 100 - 18) \ 3 = 94 pixels per button.
            Dim iButton As Integer = (Width - m_FileNameWidth - 3 * Gap) \ 3
            Caption.SetBounds(0, 0, Width, iTop)
            PlaceInRow(m_FileName, 0, m_FileNameWidth, iTop, iRow)
            ' Each button starts one Gap after the right edge of the control before it.
            m_Change.SetBounds(m_FileNameWidth + Gap, iTop, iButton, iRow)
            m_Clear.SetBounds(m_Change.Right + Gap, iTop, iButton, iRow)
            m_Default.SetBounds(m_Clear.Right + Gap, iTop, iButton, iRow)
        End Sub

        Private Sub m_Change_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Change.Click
            ' The dialog opens at the current sound and offers *.wav first. Cancel leaves the
            ' sound as it is and raises nothing.
            Using Dialog As New OpenFileDialog With {.Filter = "Sounds (*.wav)|*.wav|All files (*.*)|*.*", .FileName = m_Sound}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then UserSets(Dialog.FileName)
            End Using
        End Sub

        Private Sub m_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Clear.Click
            UserSets("")
        End Sub

        Private Sub m_Default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Default.Click
            UserSets(DefaultSound)
        End Sub

        ''' <summary>
        ''' All three buttons come here. Sound is set first, so the event carries the stored value,
        ''' with Nothing already turned into "".
        ''' </summary>
        Private Sub UserSets(ByVal NewSound As String)
            Sound = NewSound
            RaiseEvent SoundChanged(Me, m_Sound)
        End Sub

    End Class

End Namespace
