Imports Microsoft.Win32

Namespace Common

    ''' <summary>
    ''' Saves and loads a form's position, size and maximized state in the registry
    ''' (HKCU\Software\AppName\Windows\WindowName), and switches it to and from full screen.
    ''' </summary>
    Public Class WindowState

        Private m_KeyName As String
        Private m_Form As Form

        ' What the form looked like before it went full screen.
        Private m_FullScreen As Boolean
        Private m_OldBorderStyle As FormBorderStyle
        Private m_OldWindowState As FormWindowState
        Private m_OldBounds As Rectangle

        Public Sub New(ByVal AppName As String, ByVal WindowName As String, ByVal Form As Form)
            m_KeyName = "Software\" & AppName & "\Windows\" & WindowName
            m_Form = Form
        End Sub

        ''' <summary>Writes the normal bounds and whether the form is maximized.</summary>
        Public Sub Save()
            Dim rBounds As Rectangle
            Dim bMaximized As Boolean
            If m_FullScreen Then
                rBounds = m_OldBounds
                bMaximized = (m_OldWindowState = FormWindowState.Maximized)
            Else
                rBounds = NormalBounds()
                bMaximized = (m_Form.WindowState = FormWindowState.Maximized)
            End If

            Using oKey As RegistryKey = Registry.CurrentUser.CreateSubKey(m_KeyName)
                oKey.SetValue("Left", rBounds.Left)
                oKey.SetValue("Top", rBounds.Top)
                oKey.SetValue("Width", rBounds.Width)
                oKey.SetValue("Height", rBounds.Height)
                oKey.SetValue("Maximized", If(bMaximized, 1, 0))
            End Using
        End Sub

        ''' <summary>Applies the saved bounds and maximized state, if any were saved.</summary>
        Public Sub Load()
            Using oKey As RegistryKey = Registry.CurrentUser.OpenSubKey(m_KeyName)
                If oKey Is Nothing OrElse oKey.GetValue("Width") Is Nothing Then Return
                m_Form.StartPosition = FormStartPosition.Manual
                m_Form.WindowState = FormWindowState.Normal
                m_Form.Bounds = New Rectangle(CInt(oKey.GetValue("Left", 0)), CInt(oKey.GetValue("Top", 0)), _
                                              CInt(oKey.GetValue("Width")), CInt(oKey.GetValue("Height", m_Form.Height)))
                If CInt(oKey.GetValue("Maximized", 0)) <> 0 Then m_Form.WindowState = FormWindowState.Maximized
            End Using
        End Sub

        ''' <summary>Switches between full screen (no border, the whole screen) and the window as it was.</summary>
        Public Sub FlipFullScreen()
            If Not m_FullScreen Then
                Dim oScreen As Screen = Screen.FromControl(m_Form)
                m_OldBorderStyle = m_Form.FormBorderStyle
                m_OldWindowState = m_Form.WindowState
                m_OldBounds = NormalBounds()
                m_Form.WindowState = FormWindowState.Normal
                m_Form.FormBorderStyle = FormBorderStyle.None
                m_Form.Bounds = oScreen.Bounds
            Else
                m_Form.FormBorderStyle = m_OldBorderStyle
                m_Form.Bounds = m_OldBounds
                m_Form.WindowState = m_OldWindowState
            End If
            m_FullScreen = Not m_FullScreen
        End Sub

        ' The bounds the form has when it is neither maximized nor minimized.
        Private Function NormalBounds() As Rectangle
            If m_Form.WindowState = FormWindowState.Normal Then Return m_Form.Bounds
            Return m_Form.RestoreBounds
        End Function

    End Class

End Namespace
