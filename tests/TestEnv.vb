<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Points the user's data folder at a fresh temporary folder before the program's globals exist.</summary>
Public Module TestEnv
    Private ReadOnly dataRoot As String = InitOnce()

    Private Function InitOnce() As String
        Dim root As String = Path.Combine(Path.GetTempPath, "selverix-tests-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(root)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", root)
        Return root
    End Function

    Public Sub Init()
        If dataRoot Is Nothing Then Throw New InvalidOperationException
    End Sub
End Module
