''' <summary>
''' Enter records a procedure name and the Module1.Timer reading taken at that moment.
''' </summary>
Public Class cTracer
    Private m_procname As String
    Private m_enterTime As Single
    Public Sub Enter(procname As String)
        m_procname = procname
        m_enterTime = Module1.Timer()
    End Sub
End Class
