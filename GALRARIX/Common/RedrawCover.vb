Namespace Common

    ''' <summary>
    ''' Holds back a form's layout while many controls are moved (Cover), then lays it out and
    ''' repaints it once (Uncover). Nested pairs are counted; only the outer pair acts.
    ''' </summary>
    Public Class RedrawCover

        Private m_Form As Form
        Private m_Count As Integer

        Public Sub New(ByVal Form As Form)
            m_Form = Form
        End Sub

        Public Sub Cover()
            m_Count += 1
            If m_Count = 1 Then m_Form.SuspendLayout()
        End Sub

        Public Sub Uncover()
            If m_Count = 0 Then Return
            m_Count -= 1
            If m_Count = 0 Then
                m_Form.ResumeLayout(True)
                m_Form.Invalidate(True)
            End If
        End Sub

    End Class

End Namespace
