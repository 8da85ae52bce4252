Imports System.Net
Imports System.Net.Sockets

''' <summary>The reader stand-in, started on a free port of this machine, and the link pointed at it.</summary>
Public Class StandIn
    Implements IDisposable

    Private ReadOnly process As Process
    Public ReadOnly Port As Integer

    Public Sub New()
        TestEnv.Init()
        ' Port 0 lets the system choose a free port, and the listener is stopped so the started
        ' process can bind to it.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReaderStandIn.exe")
        ' The executable path is quoted in case it has spaces, and standard output is redirected
        ' for the read below.
        process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' This waits for the process's first line of output, so the link does not connect before
        ' it has started.
        process.StandardOutput.ReadLine()
        With MyConnectionSettings
            .ConnectionType = Connection.enumCONNECTIONTYPES.conNETWORK
            .HostAddress = "127.0.0.1"
            .HostPort = Port
        End With
    End Sub

    ''' <summary>Connects the program's link to the stand-in.</summary>
    Public Function Connect() As StandIn
        ' Returning Me lets a test connect inside its Using line.
        Assert.True(myConnection.Connect())
        Return Me
    End Function

    Public Sub [Stop]()
        If Not process.HasExited Then
            process.Kill()
            process.WaitForExit()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The link is closed before the process is killed.
        myConnection.Disconnect()
        [Stop]()
    End Sub
End Class
