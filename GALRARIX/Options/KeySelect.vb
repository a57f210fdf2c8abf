Namespace Options

    ''' <summary>
    ''' Chooses the key of an action: clicking the box makes it wait, and the next key pressed
    ''' (any key, arrows and F-keys included) becomes KeyCode.
    ''' </summary>
    Public Class KeySelect
        Inherits RowSelect

        Private WithEvents m_Box As New TextBox With {.ReadOnly = True, .BackColor = SystemColors.Window, .ShortcutsEnabled = False}
        Private ReadOnly m_Tip As New ToolTip
        Private m_KeyCode As Keys = Keys.None
        Private m_KeyName As String = ""
        Private m_Waiting As Boolean

        ''' <summary>Raised when the user has pressed a new key for the action.</summary>
        Public Event KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKeyCode As Keys)

        Public Sub New()
            AddInput(m_Box)
            ShowKey()
        End Sub

        Public Property KeyCode() As Keys
            Get
                Return m_KeyCode
            End Get
            Set(ByVal Value As Keys)
                m_KeyCode = Value
                ShowKey()
            End Set
        End Property

        Public Property KeyLabel() As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal Value As String)
                Caption.Text = Value
            End Set
        End Property

        ''' <summary>Name of the action, used in the box's tooltip.</summary>
        Public Property KeyName() As String
            Get
                Return m_KeyName
            End Get
            Set(ByVal Value As String)
                m_KeyName = Value
                m_Tip.SetToolTip(m_Box, "Click here, then press the key for " & Value & ".")
            End Set
        End Property

        ''' <summary>Colour of the box while it waits for a key.</summary>
        Public Property BackColorActive() As Color = Color.Yellow

        ''' <summary>While waiting, takes every key before focus moving or shortcuts can.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If Not m_Waiting Then Return MyBase.ProcessCmdKey(msg, keyData)
            m_Waiting = False
            KeyCode = keyData And Keys.KeyCode
            RaiseEvent KeyCodeChanged(Me, m_KeyCode)
            Return True
        End Function

        Private Sub m_Box_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_Box.MouseDown
            m_Waiting = True
            ShowKey()
        End Sub

        Private Sub m_Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles m_Box.Leave
            m_Waiting = False
            ShowKey()
        End Sub

        Private Sub ShowKey()
            m_Box.BackColor = If(m_Waiting, BackColorActive, SystemColors.Window)
            m_Box.Text = If(m_Waiting, "Press a key", m_KeyCode.ToString())
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then m_Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
