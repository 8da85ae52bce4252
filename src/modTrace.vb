''' <summary>
''' Trace lines of the link and the firmware update, kept while tracing is on and shown in the
''' serial monitor.
''' </summary>
Public Module modTrace
    Private m_enabled As Boolean = mySettings.read_bool("Trace", "Enabled", False)
    Public ReadOnly traceLines As New List(Of String)

    Public Event TraceAdded(ByVal line As String)
    Public Event TraceShowRequested()

    Public Function traceEnabled() As Boolean
        Return m_enabled
    End Function

    Public Sub traceSetEnable(ByVal enable As Boolean)
        m_enabled = enable
    End Sub

    Public Sub traceX(ByVal value As Object)
        If Not m_enabled Then Return
        Dim line As String = String.Format("{0:HH:mm:ss.fff} {1}", Now, value)
        traceLines.Add(line)
        RaiseEvent TraceAdded(line)
    End Sub

    Public Sub traceClear()
        traceLines.Clear()
    End Sub

    Public Sub traceShow()
        RaiseEvent TraceShowRequested()
    End Sub
End Module
