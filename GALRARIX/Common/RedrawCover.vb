Namespace Common

    ''' <summary>
    ''' Holds back a form's layout while many controls are moved (Cover), then lays it out and
    ''' repaints it once (Uncover).
    ''' </summary>
    Public Class RedrawCover

        Private m_Form As Form

        Public Sub New(ByVal Form As Form)
            m_Form = Form
        End Sub

        Public Sub Cover()
            m_Form.SuspendLayout()
        End Sub

        Public Sub Uncover()
            m_Form.ResumeLayout(True)
            m_Form.Invalidate(True)
        End Sub

    End Class

End Namespace
