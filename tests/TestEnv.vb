<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Points the user's data folder at a fresh temporary folder before the program's globals exist.</summary>
Public Module TestEnv
    Private ReadOnly dataRoot As String = InitOnce()

    ''' <summary>
    ''' Mono makes the program's globals when it compiles a method that reads them, so the folder is
    ''' set here and the settings are written in a method of their own.
    ''' </summary>
    Private Function InitOnce() As String
        Dim root As String = Path.Combine(Path.GetTempPath, "selverix-tests-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(root)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", root)
        pointUpdateCheckAtThisMachine(root)
        Return root
    End Function

    ''' <summary>The program's update check reads a version file of this machine, and only where a test asks.</summary>
    Private Sub pointUpdateCheckAtThisMachine(ByVal root As String)
        IO.File.WriteAllLines(Path.Combine(root, "version.txt"), {"version=1.0.0", "setup=setup.sh"})
        mySettings.write_str("Update", "versionURL", New Uri(Path.Combine(root, "version.txt")).AbsoluteUri)
        mySettings.ProgramUpdateInterval = CConstants.ProgramUpdateInterval.Never
    End Sub

    Public Sub Init()
        If dataRoot Is Nothing Then Throw New InvalidOperationException
    End Sub
End Module

Public Module Ui
    ''' <summary>Clicks a control as the mouse does, also one without PerformClick.</summary>
    Public Sub click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a private member of the program, as the event it handles would.</summary>
    Public Function callPrivate(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return target.GetType.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, args.Select(Function(a) a.GetType).ToArray, Nothing).Invoke(target, args)
    End Function
End Module

Public Module Waiting
    ''' <summary>Lets the windows work for the given time.</summary>
    Public Sub pump(ByVal milliseconds As Integer)
        Dim t As Long = Environment.TickCount + milliseconds
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Environment.TickCount < t
    End Sub
End Module
