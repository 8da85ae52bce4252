Public Class CoreTests
    Public Sub New()
        TestEnv.Init()
    End Sub

    <Fact>
    Public Sub SettingsAreWrittenSavedAndReadBack()
        Dim s As New CSettings
        Assert.StartsWith(Path.GetTempPath, s.IniFileName)
        s.MainWindowPosLeft = 12
        s.ExportSeparatorLinkList = ";"
        s.ReaderSettingsShowAll = True
        s.MainWindowState = FormWindowState.Maximized
        s.Save()
        Dim t As New CSettings
        Assert.Equal(12, t.MainWindowPosLeft)
        Assert.Equal(";", t.ExportSeparatorLinkList)
        Assert.True(t.ReaderSettingsShowAll)
        Assert.Equal(FormWindowState.Maximized, t.MainWindowState)
    End Sub

    <Fact>
    Public Sub ProgramUpdateCheckFollowsTheInterval()
        Dim s As New CSettings
        s.ProgramUpdateInterval = CConstants.ProgramUpdateInterval.Weekly
        s.SetProgramUpdateLastCheck(Now.AddDays(-8))
        Assert.True(s.isProgramUpdateCheckRequired)
        s.SetProgramUpdateLastCheck(Date.MinValue)
        Assert.False(s.isProgramUpdateCheckRequired)
        s.SetProgramUpdateLastCheck(Now.AddDays(-8))
        s.ProgramUpdateInterval = CConstants.ProgramUpdateInterval.Never
        Assert.False(s.isProgramUpdateCheckRequired)
    End Sub

    Private received As New List(Of String)

    Private Sub listenerA(id As CBroadCaster.BroadcastMessageId, p As Integer)
        received.Add("A" & id & ":" & p)
    End Sub

    Private Sub listenerB(id As CBroadCaster.BroadcastMessageId, p As Integer)
        received.Add("B" & id & ":" & p)
    End Sub

    <Fact>
    Public Sub BroadcasterReachesEveryListenerWithItsParameter()
        Dim b As New CBroadCaster
        AddHandler b.BroadcastReceived, AddressOf listenerA
        AddHandler b.BroadcastReceived, AddressOf listenerB
        b.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_ACTIVATE, MenuID.MID_GOTO_MEMORY)
        b.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_UPDATE_GUI)
        Dim a As Integer = CBroadCaster.BroadcastMessageId.CMD_ACTIVATE, u As Integer = CBroadCaster.BroadcastMessageId.CMD_UPDATE_GUI
        Assert.Equal({"A" & a & ":" & CInt(MenuID.MID_GOTO_MEMORY), "B" & a & ":" & CInt(MenuID.MID_GOTO_MEMORY), "A" & u & ":0", "B" & u & ":0"}, received.ToArray)
        Assert.DoesNotContain(0, [Enum].GetValues(GetType(MenuID)).Cast(Of Integer))
    End Sub

    <Fact>
    Public Sub FlagsSetClearAndTestWithBothMaskTypes()
        Dim f As New CFlags(0UI)
        f.setClrBitMask(65536UI, True)
        f.setBitMask(&H41 << 16)
        f.setClrBitMask(1, True)
        Assert.True(f.isBitMaskSet(65536UI))
        Assert.True(f.isBitMaskSet(&H410000))
        Assert.False(f.isBitMaskSet(2))
        f.clrBitMask(&H7F0000)
        f.setClrBitMask(1UI, False)
        Assert.Equal(0L, f.Value)
        Assert.Equal(4128L, New CFlags("4128").Value)
        Assert.Equal(0L, New CFlags("").Value)
    End Sub
End Class
