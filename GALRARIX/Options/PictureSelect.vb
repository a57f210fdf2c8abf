Namespace Options

    ''' <summary>
    ''' Chooses a picture file: the caption above, the picture (zoomed into PictureSize) below it
    ''' and the Change and Clear buttons to its right.
    ''' </summary>
    Public Class PictureSelect
        Inherits SelectBase

        Private ReadOnly m_Box As New PictureBox With {.BorderStyle = BorderStyle.FixedSingle, .SizeMode = PictureBoxSizeMode.Zoom}
        Private WithEvents m_Change As Button = NewButton()
        Private WithEvents m_Clear As Button = NewButton()
        Private m_Picture As String = ""
        ''' <summary>
        ''' Size of the picture box; the buttons sit to its right.
        ''' </summary>
        Private m_PictureSize As New Size(100, 100)

        ''' <summary>Raised when the user has changed the picture with one of the buttons.</summary>
        Public Event PictureChanged(ByRef sender As PictureSelect, ByVal NewPicture As String)

        Public Sub New()
            Caption.TextAlign = ContentAlignment.TopLeft
            Controls.AddRange(New Control() {m_Box, m_Change, m_Clear})
        End Sub

        ''' <summary>Path of the image file; "" = none. Setting it does not raise PictureChanged.</summary>
        Public Property Picture() As String
            Get
                Return m_Picture
            End Get
            Set(ByVal Value As String)
                ' Nothing is stored as "" so that comparisons and the file dialog always get a
                ' string.
                m_Picture = If(Value, "")
                ShowPicture()
            End Set
        End Property

        Public Property PictureLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property PictureSize() As Size
            Get
                Return m_PictureSize
            End Get
            Set(ByVal Value As Size)
                m_PictureSize = Value
                ' Re-laid out at once, as the size moves the buttons.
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

        Protected Overrides Sub ArrangeControls()
            Const Gap As Integer = 6
            Dim iTop As Integer = CaptionHeight
            ' E.g. Width 250, CaptionHeight 15, PictureSize 100×100: buttons at x 106, 144 wide;
            ' Change at y 15 (bottom 38), Clear at y 44.
            Dim iLeft As Integer = m_PictureSize.Width + Gap
            Caption.SetBounds(0, 0, Width, iTop)
            m_Box.SetBounds(0, iTop, m_PictureSize.Width, m_PictureSize.Height)
            m_Change.SetBounds(iLeft, iTop, Math.Max(0, Width - iLeft), 23)
            m_Clear.SetBounds(iLeft, m_Change.Bottom + Gap, Math.Max(0, Width - iLeft), 23)
        End Sub

        ''' <summary>Shows a copy of the image, so the file is not kept locked; nothing if it cannot be read.</summary>
        Private Sub ShowPicture()
            Dim oOld As Image = m_Box.Image
            ' The box lets go of the old image before it is disposed, so it never paints a
            ' disposed image.
            m_Box.Image = Nothing
            If oOld IsNot Nothing Then oOld.Dispose()
            ' An empty path leaves the box blank.
            If m_Picture = "" Then Return
            Try
                Using oFile As Image = Image.FromFile(m_Picture)
                    ' The image is copied into a new Bitmap, so disposing oFile releases the file.
                    m_Box.Image = New Bitmap(oFile)
                End Using
            Catch ex As Exception
                ' missing or unreadable file: no picture
            End Try
        End Sub

        Private Sub m_Change_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Change.Click
            ' The dialog starts at the current file; Cancel changes nothing.
            Using Dialog As New OpenFileDialog With {.Filter = "Pictures|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.ico|All files (*.*)|*.*", .FileName = m_Picture}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then UserSets(Dialog.FileName)
            End Using
        End Sub

        Private Sub m_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Clear.Click
            ' Clearing also goes through Picture, which disposes the shown image, and raises
            ' PictureChanged with "".
            UserSets("")
        End Sub

        Private Sub UserSets(ByVal NewPicture As String)
            ' Goes through the property so that the image is loaded and Nothing becomes "", then
            ' the event carries that stored path.
            Picture = NewPicture
            RaiseEvent PictureChanged(Me, m_Picture)
        End Sub

    End Class

End Namespace
