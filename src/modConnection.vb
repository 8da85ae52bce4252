Imports System.IO.Ports

''' <summary>The reader link's objects and the commands the pages send directly.</summary>
Public Module modConnection
    Public myDleMachine As New CDleMachine
    Public myConnection As New Connection
    Public myReaderVersion As New ReaderVersion

    ''' <summary>The COM ports the connection page lists, as of the last scan.</summary>
    Public comPorts As New List(Of String)

    ''' <summary>While set, the connection page does not reconnect on its own.</summary>
    Public autoConnectSuspended As Boolean

    ''' <summary>The moment the last connection request was made or renewed.</summary>
    Public lastConnectionRequest As Date = Date.MinValue

    Public ReadOnly Property MyConnectionSettings As Connection.CConnectionSettings
        Get
            Return myConnection.ConnectionSettings
        End Get
    End Property

    Public Function sendCommand(ByVal command As String) As enumCommandResult
        Return myDleMachine.sendCommand(command)
    End Function

    ''' <summary>Sets the reader's clock to the PC's; 0 on success, a negative code on failure.</summary>
    Public Function cmd_set_apr_clock() As Integer
        Dim errcode As Integer = CDleMachine.toErrcode(sendCommand("CLOCK " & Now.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)))
        Return If(errcode = ERRCODES.Success_minus_1, ERRCODES.OK, errcode)
    End Function

    Public Sub scanComPorts()
        comPorts = SerialPort.GetPortNames.OrderBy(Function(p) p).ToList
    End Sub

    ''' <summary>Whether the port is present now.</summary>
    Public Function searchComPort(ByVal portName As String) As Boolean
        scanComPorts()
        Return comPorts.Contains(portName)
    End Function

    Public Sub autoConnectSuspend(ByVal suspend As Boolean)
        autoConnectSuspended = suspend
    End Sub

    Public Sub autoConnectRestore()
        autoConnectSuspended = False
    End Sub

    Public Sub retrigger_connection_request_timeout()
        lastConnectionRequest = Now
    End Sub

    ''' <summary>Reads the reader's switch-off time anew, which written settings can change.</summary>
    Public Function get_reader_switch_off_time() As String
        Dim p As CParameter = myReaderSettings.FindParameterFromKey("SwitchOffTime")
        p.requestParameterFromReader()
        Return p.Value
    End Function
End Module
