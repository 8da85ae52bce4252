Public Class LinkTests
    Private ReadOnly messages As New List(Of CBroadCaster.BroadcastMessageId)

    Private Sub listen(id As CBroadCaster.BroadcastMessageId, p As Integer)
        messages.Add(id)
    End Sub

    <Fact>
    Public Sub ConnectReadsTheIdentityAndAnnouncesTheConnection()
        Using s As New StandIn
            AddHandler myBroadCaster.BroadcastReceived, AddressOf listen
            Try
                s.Connect()
            Finally
                RemoveHandler myBroadCaster.BroadcastReceived, AddressOf listen
            End Try
            Assert.Equal(ReaderVersion.ReaderModelConstants.APR500, myReaderVersion.ReaderModel)
            Assert.Equal("00123456", myReaderVersion.SerialNumber(False))
            Assert.Equal("V2.10", myReaderVersion.FirmwareVersion(True))
            Assert.True(myReaderVersion.Supports_print_cc_alphanumeric)
            Assert.Equal({CBroadCaster.BroadcastMessageId.MSG_CONNECTION_MADE}, messages.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub SetClockSetsTheReadersClock()
        Using s As StandIn = (New StandIn).Connect()
            Dim before As String = ""
            myDleMachine.sendCommand("CLOCK 2001-02-03 04:05:06", "")
            myDleMachine.sendCommand("CLOCK?", before)
            Assert.StartsWith("2001-02-03", before)
            Assert.True(cmd_set_apr_clock() >= 0)
            Dim after As String = ""
            myDleMachine.sendCommand("CLOCK?", after)
            Assert.True(Math.Abs((Date.Parse(after) - Now).TotalSeconds) < 5)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownCommandOrParameterFails()
        Using s As StandIn = (New StandIn).Connect()
            Assert.Equal(enumCommandResult.RESULT_ERROR, sendCommand("NOSUCHCOMMAND"))
            Assert.Equal(enumCommandResult.RESULT_ERROR, myDleMachine.getParameter("DisplayCodePage", ""))
            Assert.True(myConnection.Connected)
        End Using
        Assert.Equal(enumCommandResult.RESULT_NOT_CONNECTED, sendCommand("VER"))
    End Sub

    <Fact>
    Public Sub PayloadWithFrameBytesSurvivesBothWays()
        Dim value As String = "a" & Chr(&H10) & Chr(&H2) & "b" & Chr(&H10) & Chr(&H3) & Chr(&H10) & "c"
        Assert.Equal(value.Length + 7, CDleMachine.frame(value).Length)
        Using s As StandIn = (New StandIn).Connect()
            Assert.Equal(enumCommandResult.RESULT_OK, myDleMachine.setParameter("WlanPassphrase", value))
            Dim back As String = ""
            Assert.Equal(enumCommandResult.RESULT_OK, myDleMachine.getParameter("WlanPassphrase", back))
            Assert.Equal(value, back)
        End Using
    End Sub

    <Fact>
    Public Sub StoppedReaderDropsTheLink()
        Using s As StandIn = (New StandIn).Connect()
            AddHandler myBroadCaster.BroadcastReceived, AddressOf listen
            Try
                s.Stop()
                Assert.Equal(enumCommandResult.RESULT_LINK_LOST, sendCommand("VER"))
            Finally
                RemoveHandler myBroadCaster.BroadcastReceived, AddressOf listen
            End Try
            Assert.False(myConnection.Connected)
            Assert.Equal({CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST}, messages.ToArray)
        End Using
    End Sub
End Class
