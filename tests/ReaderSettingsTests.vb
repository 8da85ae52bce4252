''' <summary>
''' These tests check which reader parameters get sent and which are shown, while a StandIn process
''' answers as the reader. readAll re-creates the local parameters and then asks the reader for
''' every value, so a second readAll returns what the reader stored, not values left in memory. The
''' traffic handler is attached only around the set calls, so the sent list holds just the commands
''' those calls produce. The show-in-settings test writes its file, checks availability and category
''' flags, and restores the default state in its Finally block.
''' </summary>
Public Class ReaderSettingsTests
    Private ReadOnly sent As New List(Of String)

    Public Sub New()
        TestEnv.Init()
    End Sub

    Private Sub traffic(isSent As Boolean, text As String)
        ' Received texts are ignored, so only outgoing commands are collected.
        If isSent Then sent.Add(text)
    End Sub

    Private Function readAll() As Boolean
        myReaderSettings.initSettings()
        Return myReaderSettings.requestAllReaderSettings(True)
    End Function

    <Fact>
    Public Sub OnlyChangedParametersAreSent()
        Using s As StandIn = (New StandIn).Connect()
            Assert.True(readAll())
            ' Only these two of all the read parameters are changed.
            myReaderSettings.FindParameterFromKey("AudioVolume").Value = "3"
            myReaderSettings.FindParameterFromKey("PrinterHeader2").Value = "Field 7"
            AddHandler myDleMachine.Traffic, AddressOf traffic
            Try
                Assert.True(myReaderSettings.setChangedReaderSettings(True))
                ' A second call must send nothing, because nothing has changed since the first
                ' call.
                Assert.True(myReaderSettings.setChangedReaderSettings(True))
            Finally
                RemoveHandler myDleMachine.Traffic, AddressOf traffic
            End Try
            ' One "SET key=value" command per changed parameter, in this order, with the space in
            ' the value kept.
            Assert.Equal({"SET AudioVolume=3", "SET PrinterHeader2=Field 7"}, sent.ToArray)
            ' Values read back after reinitialising prove that the reader stored them.
            Assert.True(readAll())
            Assert.Equal("3", myReaderSettings.getParameterValueFromKey("AudioVolume"))
            Assert.Equal("Field 7", myReaderSettings.getParameterValueFromKey("PrinterHeader2"))
        End Using
    End Sub

    <Fact>
    Public Sub ShowInSettingsFileHidesUntilShowAll()
        Dim file As String = myPath.get_fullFileName_showInSettings
        IO.File.WriteAllLines(file, {"; shown", "Display", "WlanSSID"})
        Try
            myReaderSettings.ShowAllParametersInSettings = False
            myReaderSettings.initSettings()
            Assert.True(myReaderSettings.AllowShowAllParameterSettings)
            Assert.True(myReaderSettings.FindParameterFromKey("DateFormat").Available)
            Assert.True(myReaderSettings.FindParameterFromKey("WlanSSID").Available)
            Assert.False(myReaderSettings.FindParameterFromKey("CustomFormat").Available)
            ' Of the Wlan parameters, only WlanSSID is available while the file lists it.
            Assert.Equal(1, myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Wlan))
            Assert.True(myReaderSettings.FindCategoryFromId(CCategory.RCAT.Wlan).ShowInSettings)
            Assert.False(myReaderSettings.FindCategoryFromId(CCategory.RCAT.OutputFormat).ShowInSettings)
            mySettings.ReaderSettingsShowAll = True
            ' The show-all flag takes effect without another initSettings.
            Assert.True(myReaderSettings.FindParameterFromKey("CustomFormat").Available)
        Finally
            IO.File.Delete(file)
            ' Show-all is switched off and the settings are rebuilt without the file, so later
            ' tests see the default state.
            setShowAllReaderSettings(False)
            myReaderSettings.initSettings()
        End Try
        Assert.False(myReaderSettings.AllowShowAllParameterSettings)
        ' Without the file, show-all is not allowed, yet CustomFormat is available again.
        Assert.True(myReaderSettings.FindParameterFromKey("CustomFormat").Available)
    End Sub
End Class
