Namespace Options

    ''' <summary>
    ''' Enters a time: a caption, then hours (hidden when MaxHours is 0), minutes and seconds boxes.
    ''' TimeChanged is raised only for the user's changes.
    ''' </summary>
    Public Class TimeSelect
        Inherits SelectBase

        ''' <summary>
        ''' WithEvents lets Box_ValueChanged handle all three boxes.
        ''' </summary>
        Private WithEvents m_Hours As NumericUpDown = NewBox()
        Private WithEvents m_Minutes As NumericUpDown = NewBox()
        Private WithEvents m_Seconds As NumericUpDown = NewBox()
        ''' <summary>
        ''' Widths in pixels. They are kept as Long and cast to Integer when the controls are
        ''' placed.
        ''' </summary>
        Private m_LabelWidth As Long = 100
        Private m_BoxWidthHours As Long = 40
        Private m_BoxWidthMinutes As Long = 40
        Private m_BoxWidthSeconds As Long = 40
        ''' <summary>True while code changes the boxes, so no TimeChanged is raised.</summary>
        Private m_Quiet As Boolean

        ''' <summary>Raised when the user has changed one of the boxes.</summary>
        Public Event TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As TimeSpan)

        Public Sub New()
            Controls.AddRange(New Control() {m_Hours, m_Minutes, m_Seconds})
            ' A new control shows only minutes and seconds, up to 99:59. The Max setters go
            ' through m_Quiet, so construction raises no TimeChanged.
            MaxHours = 0
            MaxMinutes = 99
            MaxSeconds = 59
        End Sub

        Private Shared Function NewBox() As NumericUpDown
            ' Set explicitly so a ForeColor meant for the label does not reach the boxes.
            Return New NumericUpDown With {.ForeColor = SystemColors.WindowText, .BackColor = SystemColors.Window}
        End Function

        Public Property Time() As TimeSpan
            Get
                ' The boxes are summed as seconds, so minutes above 59 still count: 90 minutes and
                ' 30 seconds give 5430 s. Decimal keeps fractional seconds exact before they
                ' become ticks.
                Dim dSeconds As Decimal = m_Hours.Value * 3600D + m_Minutes.Value * 60D + m_Seconds.Value
                Return TimeSpan.FromTicks(CLng(dSeconds * TimeSpan.TicksPerSecond))
            End Get
            Set(ByVal Value As TimeSpan)
                ' Decimal keeps the fraction: a time of 1:02:03.5 gives 3723.5 seconds.
                Dim dSeconds As Decimal = CDec(Value.Ticks) / TimeSpan.TicksPerSecond
                ' Without an hours box, hours fold into minutes. 3723.5 s gives 62 min and 3.5 s;
                ' with an hours box it gives 1 h, 2 min and 3.5 s.
                Dim dHours As Decimal = If(m_Hours.Maximum > 0, Math.Floor(dSeconds / 3600D), 0D)
                dSeconds -= dHours * 3600D
                Dim dMinutes As Decimal = Math.Floor(dSeconds / 60D)
                dSeconds -= dMinutes * 60D
                ' Without m_Quiet, each SetBox would raise TimeChanged with a half-set time.
                m_Quiet = True
                SetBox(m_Hours, dHours)
                SetBox(m_Minutes, dMinutes)
                ' Rounded to the box's decimal places, so with 0 places 3.5 s shows as 4. SetBox
                ' clamps any value outside a box's range rather than carrying it on: 7200 s with
                ' no hours box gives 120 minutes, shown as 99.
                SetBox(m_Seconds, Math.Round(dSeconds, m_Seconds.DecimalPlaces))
                m_Quiet = False
            End Set
        End Property

        Public Property TimeLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        Public Property LabelWidth() As Long
            Get
                Return m_LabelWidth
            End Get
            Set(ByVal Value As Long)
                m_LabelWidth = Value
                ArrangeControls()
            End Set
        End Property

        Public Property LabelFont() As Font
            Get
                Return Caption.Font
            End Get
            Set(ByVal Value As Font)
                Caption.Font = Value
            End Set
        End Property

        ''' <summary>Font of the boxes.</summary>
        Public Property TimeFont() As Font
            Get
                Return m_Minutes.Font
            End Get
            Set(ByVal Value As Font)
                m_Hours.Font = Value
                m_Minutes.Font = Value
                m_Seconds.Font = Value
                ArrangeControls()
            End Set
        End Property

        Public Property BoxWidthHours() As Long
            Get
                Return m_BoxWidthHours
            End Get
            Set(ByVal Value As Long)
                m_BoxWidthHours = Value
                ArrangeControls()
            End Set
        End Property

        Public Property BoxWidthMinutes() As Long
            Get
                Return m_BoxWidthMinutes
            End Get
            Set(ByVal Value As Long)
                m_BoxWidthMinutes = Value
                ArrangeControls()
            End Set
        End Property

        Public Property BoxWidthSeconds() As Long
            Get
                Return m_BoxWidthSeconds
            End Get
            Set(ByVal Value As Long)
                m_BoxWidthSeconds = Value
                ArrangeControls()
            End Set
        End Property

        ''' <summary>Highest hours value; 0 hides the hours box.</summary>
        Public Property MaxHours() As Long
            Get
                Return CLng(m_Hours.Maximum)
            End Get
            Set(ByVal Value As Long)
                ' Lowering Maximum below the current Value makes the NumericUpDown lower its Value
                ' and raise ValueChanged. m_Quiet keeps that from raising TimeChanged.
                m_Quiet = True
                m_Hours.Maximum = Value
                m_Quiet = False
                ' ArrangeControls tests Maximum > 0 in the same way, so a hidden hours box gets no
                ' space.
                m_Hours.Visible = Value > 0
                ArrangeControls()
            End Set
        End Property

        Public Property MaxMinutes() As Long
            Get
                Return CLng(m_Minutes.Maximum)
            End Get
            Set(ByVal Value As Long)
                m_Quiet = True
                m_Minutes.Maximum = Value
                m_Quiet = False
            End Set
        End Property

        Public Property MaxSeconds() As Decimal
            Get
                Return m_Seconds.Maximum
            End Get
            Set(ByVal Value As Decimal)
                m_Quiet = True
                m_Seconds.Maximum = Value
                m_Quiet = False
            End Set
        End Property

        ''' <summary>Decimal places of the seconds box.</summary>
        Public Property SecondsDecimals() As Integer
            Get
                Return m_Seconds.DecimalPlaces
            End Get
            Set(ByVal Value As Integer)
                ' The Time setter rounds seconds to this many places.
                m_Seconds.DecimalPlaces = Value
            End Set
        End Property

        ''' <summary>
        ''' Caption (LabelWidth wide), then the boxes at their widths with the width that is left
        ''' shared out as gaps between them.
        ''' </summary>
        Protected Overrides Sub ArrangeControls()
            Dim bHours As Boolean = m_Hours.Maximum > 0
            ' Example: Width 300, LabelWidth 100 and three 40-pixel boxes leave 80 pixels, split
            ' into two gaps of 40. Without hours, 120 pixels are left for the one gap.
            Dim iBoxes As Long = m_BoxWidthMinutes + m_BoxWidthSeconds + If(bHours, m_BoxWidthHours, 0)
            ' Integer division of a Long. It is held at 0, so the boxes touch when the width is
            ' too small.
            Dim iGap As Integer = CInt(Math.Max(0, (Width - m_LabelWidth - iBoxes) \ If(bHours, 2, 1)))
            Dim x As Integer = CInt(m_LabelWidth)
            ' The caption takes the full height, beside the boxes rather than above them.
            Caption.SetBounds(0, 0, x, Height)
            If bHours Then
                PlaceInRow(m_Hours, x, CInt(m_BoxWidthHours), 0, Height)
                x = m_Hours.Right + iGap
            End If
            PlaceInRow(m_Minutes, x, CInt(m_BoxWidthMinutes), 0, Height)
            PlaceInRow(m_Seconds, m_Minutes.Right + iGap, CInt(m_BoxWidthSeconds), 0, Height)
        End Sub

        Private Shared Sub SetBox(ByVal Box As NumericUpDown, ByVal Value As Decimal)
            ' A NumericUpDown throws when Value is outside Minimum..Maximum, so the value is
            ' clamped first.
            Box.Value = Math.Min(Box.Maximum, Math.Max(Box.Minimum, Value))
        End Sub

        Private Sub Box_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_Hours.ValueChanged, m_Minutes.ValueChanged, m_Seconds.ValueChanged
            ' The listener gets the whole Time, not just the box that changed.
            If Not m_Quiet Then RaiseEvent TimeChanged(Me, Time)
        End Sub

    End Class

End Namespace
