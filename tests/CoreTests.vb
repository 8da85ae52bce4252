''' <summary>
''' Checks when a program-update check is due: weekly with the last check 8 days back is due; a
''' Date.MinValue last check, or the Never interval, is not.
''' </summary>
Public Class CoreTests
    Public Sub New()
        TestEnv.Init()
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
End Class
