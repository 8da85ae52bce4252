Imports System.IO
Imports System.Text

Public Enum enumCommandResult
    RESULT_OK = 0
    ''' <summary>The reader answered, but refused the command.</summary>
    RESULT_ERROR
    RESULT_TIMEOUT
    RESULT_NOT_CONNECTED
    ''' <summary>The link failed under the command and was closed.</summary>
    RESULT_LINK_LOST
End Enum

''' <summary>
''' The link protocol. Each command is an ASCII text framed as DLE STX, payload, DLE ETX, with every
''' DLE byte of the payload doubled; the reader answers in the same frame with "OK", "OK &lt;data&gt;"
''' or "ERR &lt;reason&gt;". No answer within Timeout milliseconds is a time-out.
''' </summary>
Public Class CDleMachine
    Public Const DLE As Byte = &H10
    Public Const STX As Byte = &H2
    Public Const ETX As Byte = &H3

    Public Enum UpdateTargetConstants
        READER = 0
        BLUETOOTH = 1
        WLAN = 2
    End Enum

    ''' <summary>Bytes and chars map one to one, so any byte of a payload survives.</summary>
    Private Shared ReadOnly latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Property UpdateTarget As UpdateTargetConstants
    Public Property Timeout As Integer = 3000

    ''' <summary>Each command and answer as text, for the serial monitor.</summary>
    Public Event Traffic(ByVal sent As Boolean, ByVal text As String)

    Public Shared Function frame(ByVal payload As String) As Byte()
        Dim bytes As New List(Of Byte) From {DLE, STX}
        For Each b As Byte In latin1.GetBytes(payload)
            bytes.Add(b)
            If b = DLE Then bytes.Add(DLE)
        Next
        bytes.Add(DLE)
        bytes.Add(ETX)
        Return bytes.ToArray
    End Function

    ''' <summary>Reads one frame; Nothing when the link closed.</summary>
    Public Shared Function readFrame(ByVal stream As Stream) As String
        Dim payload As New List(Of Byte)
        Dim inFrame As Boolean = False
        Do
            Dim b As Integer = stream.ReadByte
            If b < 0 Then Return Nothing
            If b = DLE Then
                Dim c As Integer = stream.ReadByte
                If c < 0 Then Return Nothing
                If c = STX Then
                    inFrame = True
                    payload.Clear()
                ElseIf c = ETX AndAlso inFrame Then
                    Return latin1.GetString(payload.ToArray)
                ElseIf c = DLE AndAlso inFrame Then
                    payload.Add(DLE)
                End If
            ElseIf inFrame Then
                payload.Add(CByte(b))
            End If
        Loop
    End Function

    Private Shared Function isTimeout(ByVal ex As Exception) As Boolean
        If TypeOf ex Is TimeoutException Then Return True
        Dim se = TryCast(ex.InnerException, Net.Sockets.SocketException)
        Return se IsNot Nothing AndAlso (se.SocketErrorCode = Net.Sockets.SocketError.TimedOut OrElse se.SocketErrorCode = Net.Sockets.SocketError.WouldBlock)
    End Function

    ''' <summary>Sends a command and reads the answer's data (the text after "OK ").</summary>
    Public Function sendCommand(ByVal command As String, ByRef answer As String) As enumCommandResult
        answer = ""
        If Not myConnection.Connected Then Return enumCommandResult.RESULT_NOT_CONNECTED
        Dim stream As Stream = myConnection.Stream
        Dim reply As String
        Try
            Dim bytes As Byte() = frame(command)
            stream.Write(bytes, 0, bytes.Length)
            RaiseEvent Traffic(True, command)
            reply = readFrame(stream)
        Catch ex As Exception When isTimeout(ex)
            traceX("timeout: " & command)
            Return enumCommandResult.RESULT_TIMEOUT
        Catch ex As Exception
            traceX(command & ": " & ex.Message)
            reply = Nothing
        End Try
        If reply Is Nothing Then
            myConnection.linkLost()
            Return enumCommandResult.RESULT_LINK_LOST
        End If
        RaiseEvent Traffic(False, reply)
        If reply = "OK" OrElse reply.StartsWith("OK ") Then
            answer = If(reply.Length > 3, reply.Substring(3), "")
            Return enumCommandResult.RESULT_OK
        End If
        answer = reply
        Return enumCommandResult.RESULT_ERROR
    End Function

    Public Function sendCommand(ByVal command As String) As enumCommandResult
        Return sendCommand(command, "")
    End Function

    Public Function getParameter(ByVal key As String, ByRef value As String) As enumCommandResult
        Return sendCommand("GET " & key, value)
    End Function

    Public Function setParameter(ByVal key As String, ByVal value As String) As enumCommandResult
        Return sendCommand("SET " & key & "=" & value)
    End Function

    ''' <summary>Reader commands report success as Success_minus_1.</summary>
    Friend Shared Function toErrcode(ByVal result As enumCommandResult) As Integer
        Select Case result
            Case enumCommandResult.RESULT_OK : Return ERRCODES.Success_minus_1
            Case enumCommandResult.RESULT_TIMEOUT : Return ERRCODES.err_timeout
            Case enumCommandResult.RESULT_ERROR : Return ERRCODES.err_commandFailed
            Case Else : Return ERRCODES.err_notConnected
        End Select
    End Function

    ''' <summary>Switches the reader to its USB drive mode, where it shows as a removable drive.</summary>
    Public Function send_startUsbMsdMode() As Integer
        Return toErrcode(sendCommand("MSD"))
    End Function

    ''' <summary>Starts the update of UpdateTarget from the file copied to the reader's drive.</summary>
    Public Function send_startFwUpdate(ByVal destFile As String) As Integer
        Return toErrcode(sendCommand(String.Format("FWUPDATE {0} {1}", UpdateTarget, destFile)))
    End Function

    ''' <summary>The update's progress in percent.</summary>
    Public Function send_getFwUpdateStatus(ByRef progress As Integer) As Integer
        Dim answer As String = ""
        Dim rv As enumCommandResult = sendCommand("FWSTATUS " & UpdateTarget.ToString, answer)
        If rv = enumCommandResult.RESULT_OK AndAlso Not Integer.TryParse(answer, progress) Then rv = enumCommandResult.RESULT_ERROR
        Return toErrcode(rv)
    End Function

    ''' <summary>The firmware version of UpdateTarget.</summary>
    Public Function send_getFwVersion(ByRef version As String) As Integer
        Return toErrcode(sendCommand("FWVERSION " & UpdateTarget.ToString, version))
    End Function
End Class
