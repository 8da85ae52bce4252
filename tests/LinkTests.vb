''' <summary>
''' Checks the link against a reader reached through StandIn. An error answer leaves the link up,
''' frame bytes inside a payload survive escaping both ways, and a reader that stops drops the link
''' with exactly one broadcast. The listen method collects broadcasts into messages.
''' </summary>
Public Class LinkTests
    Private ReadOnly messages As New List(Of CBroadCaster.BroadcastMessageId)

    Public Sub New()
        TestEnv.Init()
    End Sub

    Private Sub listen(id As CBroadCaster.BroadcastMessageId, p As Integer)
        messages.Add(id)
    End Sub

    <Fact>
    Public Sub UnknownCommandOrParameterFails()
        Using s As StandIn = (New StandIn).Connect()
            Assert.Equal(enumCommandResult.RESULT_ERROR, sendCommand("NOSUCHCOMMAND"))
            ' The reader program's parameter table has no DisplayCodePage, so GET is answered with
            ' ERR.
            Assert.Equal(enumCommandResult.RESULT_ERROR, myDleMachine.getParameter("DisplayCodePage", ""))
            Assert.True(myConnection.Connected)
        End Using
        Assert.Equal(enumCommandResult.RESULT_NOT_CONNECTED, sendCommand("VER"))
    End Sub

    <Fact>
    Public Sub PayloadWithFrameBytesSurvivesBothWays()
        Dim value As String = "a" & Chr(&H10) & Chr(&H2) & "b" & Chr(&H10) & Chr(&H3) & Chr(&H10) & "c"
        ' Worked: the 8-character value holds three DLE bytes, each doubled, plus four framing
        ' bytes, so 8 + 3 + 4 = 15.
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
                ' Removed in Finally so the shared broadcaster stops calling this instance.
                RemoveHandler myBroadCaster.BroadcastReceived, AddressOf listen
            End Try
            Assert.False(myConnection.Connected)
            Assert.Equal({CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST}, messages.ToArray)
        End Using
    End Sub
End Class
