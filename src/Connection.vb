Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets

''' <summary>
''' The link to the reader: a COM port (SerialPort) or a network link (TCP). Connect reads the
''' reader's identity and then announces the connection; a link that drops is announced too.
''' </summary>
Public Class Connection
    Public Enum enumCONNECTIONTYPES
        conCOMPORT = 0
        conNETWORK = 1
    End Enum

    ''' <summary>The kind of link and its address, kept in the ini file.</summary>
    Public Class CConnectionSettings
        Public Property ConnectionType As enumCONNECTIONTYPES
            Get
                Return CType(mySettings.read_int("Connection", "Type", enumCONNECTIONTYPES.conCOMPORT), enumCONNECTIONTYPES)
            End Get
            Set(ByVal value As enumCONNECTIONTYPES)
                mySettings.write_str("Connection", "Type", CStr(CInt(value)))
            End Set
        End Property

        Public Property Portname As String
            Get
                Return mySettings.read_str("Connection", "Port", "")
            End Get
            Set(ByVal value As String)
                mySettings.write_str("Connection", "Port", value)
            End Set
        End Property

        Public Property Baudrate As Integer
            Get
                Return mySettings.read_int("Connection", "Baudrate", 115200)
            End Get
            Set(ByVal value As Integer)
                mySettings.write_str("Connection", "Baudrate", CStr(value))
            End Set
        End Property

        Public Property HostAddress As String
            Get
                Return mySettings.read_str("Connection", "Host", "")
            End Get
            Set(ByVal value As String)
                mySettings.write_str("Connection", "Host", value)
            End Set
        End Property

        Public Property HostPort As Integer
            Get
                Return mySettings.read_int("Connection", "HostPort", 0)
            End Get
            Set(ByVal value As Integer)
                mySettings.write_str("Connection", "HostPort", CStr(value))
            End Set
        End Property

        ''' <summary>What the status bar shows of the link, e.g. "COM3" or "127.0.0.1:5000".</summary>
        Public Overrides Function ToString() As String
            If ConnectionType = enumCONNECTIONTYPES.conCOMPORT Then Return Portname
            Return HostAddress & ":" & HostPort
        End Function
    End Class

    Private ReadOnly m_settings As New CConnectionSettings
    Private m_port As SerialPort
    Private m_client As TcpClient
    Private m_stream As Stream

    Public ReadOnly Property ConnectionSettings As CConnectionSettings
        Get
            Return m_settings
        End Get
    End Property

    Public ReadOnly Property Connected As Boolean
        Get
            Return m_stream IsNot Nothing
        End Get
    End Property

    ''' <summary>The open link's byte stream, Nothing while disconnected.</summary>
    Public ReadOnly Property Stream As Stream
        Get
            Return m_stream
        End Get
    End Property

    Private Sub open()
        If m_settings.ConnectionType = enumCONNECTIONTYPES.conCOMPORT Then
            m_port = New SerialPort(m_settings.Portname, m_settings.Baudrate) With {.ReadTimeout = myDleMachine.Timeout, .WriteTimeout = myDleMachine.Timeout}
            m_port.Open()
            m_stream = m_port.BaseStream
        Else
            m_client = New TcpClient
            m_client.Connect(m_settings.HostAddress, m_settings.HostPort)
            m_stream = m_client.GetStream
            m_stream.ReadTimeout = myDleMachine.Timeout
        End If
    End Sub

    ''' <summary>Opens the link and reads the reader's identity; False when no reader answers.</summary>
    Public Function Connect() As Boolean
        Disconnect()
        Try
            open()
        Catch ex As Exception
            traceX("connect: " & ex.Message)
            Disconnect()
            Return False
        End Try
        Dim identity As String = ""
        If myDleMachine.sendCommand("VER", identity) <> enumCommandResult.RESULT_OK Then
            Disconnect()
            Return False
        End If
        myReaderVersion.parseIdentity(identity)
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_CONNECTION_MADE)
        Return True
    End Function

    Public Sub Disconnect()
        m_stream = Nothing
        If m_port IsNot Nothing Then m_port.Dispose()
        If m_client IsNot Nothing Then m_client.Close()
        m_port = Nothing
        m_client = Nothing
    End Sub

    Public Sub Reconnect()
        Connect()
    End Sub

    ''' <summary>Called when the link fails under a command: closes it and tells every window.</summary>
    Public Sub linkLost()
        If Not Connected Then Return
        Disconnect()
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST)
    End Sub
End Class
