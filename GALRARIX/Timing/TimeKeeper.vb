Imports System.Diagnostics

Namespace Timing

    ''' <summary>
    ''' A clock for one period: counts Length down to zero, or up from zero to Length, in real
    ''' time measured by a Stopwatch. It stops by itself when it reaches its limit.
    ''' A Length of zero means there is no upper limit (counting Up never times out).
    ''' </summary>
    Public Class TimeKeeper

        Public Enum CountDirectionEnum
            Up = 0
            Down = 1
        End Enum

        ''' <summary>Raised when Time is set or the clock is Reset (not while it runs).</summary>
        Public Event TimeChanged(ByVal sender As TimeKeeper)

        Private m_CountDirection As CountDirectionEnum = CountDirectionEnum.Down
        ' The time when the stopwatch was started, or the time held while stopped.
        Private m_StartTime As TimeSpan = TimeSpan.Zero
        Private m_Watch As New Stopwatch

        Public Property CountDirection() As CountDirectionEnum
            Get
                Return m_CountDirection
            End Get
            Set(ByVal value As CountDirectionEnum)
                ' Keep the time shown now and count the new way from there.
                m_StartTime = Time
                If m_Watch.IsRunning Then m_Watch.Restart()
                m_CountDirection = value
            End Set
        End Property

        ''' <summary>The length of the period.</summary>
        Public Property Length As TimeSpan = TimeSpan.Zero

        ''' <summary>
        ''' The time now, between zero and Length. Reading it stops a clock that has run out.
        ''' </summary>
        Public Property Time() As TimeSpan
            Get
                Dim tNow As TimeSpan = m_StartTime
                If m_CountDirection = CountDirectionEnum.Down Then
                    tNow -= m_Watch.Elapsed
                Else
                    tNow += m_Watch.Elapsed
                End If
                tNow = Clamp(tNow)

                If m_Watch.IsRunning AndAlso AtLimit(tNow) Then
                    m_StartTime = tNow
                    m_Watch.Reset()
                End If
                Return tNow
            End Get
            Set(ByVal value As TimeSpan)
                m_StartTime = Clamp(value)
                If m_Watch.IsRunning Then m_Watch.Restart()
                RaiseEvent TimeChanged(Me)
            End Set
        End Property

        Public ReadOnly Property Running() As Boolean
            Get
                ' Reading Time first lets a clock that has run out stop itself.
                Dim tNow As TimeSpan = Time
                Return m_Watch.IsRunning
            End Get
        End Property

        ''' <summary>True when counting Down has reached zero, or counting Up has reached Length.</summary>
        Public ReadOnly Property TimedOut() As Boolean
            Get
                Return AtLimit(Time)
            End Get
        End Property

        ''' <summary>Starts the clock, unless it has already timed out.</summary>
        Public Sub Start()
            If m_Watch.IsRunning OrElse TimedOut Then Return
            m_Watch.Start()
        End Sub

        Public Sub [Stop]()
            m_StartTime = Time
            m_Watch.Reset()
        End Sub

        ''' <summary>Stops the clock and sets it to the start of the period.</summary>
        Public Sub Reset()
            m_Watch.Reset()
            If m_CountDirection = CountDirectionEnum.Down Then
                m_StartTime = Length
            Else
                m_StartTime = TimeSpan.Zero
            End If
            RaiseEvent TimeChanged(Me)
        End Sub

        Private Function Clamp(ByVal value As TimeSpan) As TimeSpan
            If value < TimeSpan.Zero Then Return TimeSpan.Zero
            If Length > TimeSpan.Zero AndAlso value > Length Then Return Length
            Return value
        End Function

        Private Function AtLimit(ByVal value As TimeSpan) As Boolean
            If m_CountDirection = CountDirectionEnum.Down Then Return value <= TimeSpan.Zero
            Return Length > TimeSpan.Zero AndAlso value >= Length
        End Function

    End Class

End Namespace
