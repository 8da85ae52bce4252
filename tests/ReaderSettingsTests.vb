Public Class ReaderSettingsTests
    Private ReadOnly sent As New List(Of String)

    Private Sub traffic(isSent As Boolean, text As String)
        If isSent Then sent.Add(text)
    End Sub

    Private Function readAll() As Boolean
        myReaderSettings.initSettings()
        Return myReaderSettings.requestAllReaderSettings(True)
    End Function

    <Fact>
    Public Sub ReadingAllGivesTheReadersValuesAndMarksWhatItLacks()
        Using s As StandIn = (New StandIn).Connect()
            Assert.True(readAll())
            Assert.Equal("barn", myReaderSettings.getParameterValueFromKey("WlanSSID"))
            Assert.Equal(1, CType(myReaderSettings.FindParameterFromKey("Qmenu0"), CParQMenu).MenuId)
            Assert.Equal("Memory", CType(myReaderSettings.FindParameterFromKey("QMenu1"), CParQMenu).MenuCaption)
            Assert.False(myReaderSettings.FindParameterFromKey("DisplayCodePage").Available)
            Assert.True(myReaderSettings.FindParameterFromKey("DisplayColors").Available)
            Assert.Equal(8, myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Display))
            Assert.Equal("001122AABBCC", myReaderSettings.WlanMAcAddress)
            Assert.Equal("1.3", myReaderSettings.BluetoothVersion)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyChangedParametersAreSent()
        Using s As StandIn = (New StandIn).Connect()
            Assert.True(readAll())
            myReaderSettings.FindParameterFromKey("AudioVolume").Value = "3"
            myReaderSettings.FindParameterFromKey("PrinterHeader2").Value = "Field 7"
            AddHandler myDleMachine.Traffic, AddressOf traffic
            Try
                Assert.True(myReaderSettings.setChangedReaderSettings(True))
                Assert.True(myReaderSettings.setChangedReaderSettings(True))
            Finally
                RemoveHandler myDleMachine.Traffic, AddressOf traffic
            End Try
            Assert.Equal({"SET AudioVolume=3", "SET PrinterHeader2=Field 7"}, sent.ToArray)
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
            Assert.Equal(1, myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Wlan))
            Assert.True(myReaderSettings.FindCategoryFromId(CCategory.RCAT.Wlan).ShowInSettings)
            Assert.False(myReaderSettings.FindCategoryFromId(CCategory.RCAT.OutputFormat).ShowInSettings)
            mySettings.ReaderSettingsShowAll = True
            Assert.True(myReaderSettings.FindParameterFromKey("CustomFormat").Available)
        Finally
            IO.File.Delete(file)
            setShowAllReaderSettings(False)
            myReaderSettings.initSettings()
        End Try
        Assert.False(myReaderSettings.AllowShowAllParameterSettings)
        Assert.True(myReaderSettings.FindParameterFromKey("CustomFormat").Available)
    End Sub

    <Fact>
    Public Sub PrintPreviewFollowsTheFormatFlags()
        myReaderSettings.initSettings()
        With myReaderSettings
            .FindParameterFromKey("PrinterFormatFlags").Value = CStr(1 Or 4 Or 64 Or 128)
            Assert.Equal("1 276 000012345678 30.03.17", New CPrintPreview().strPreview)
            .FindParameterFromKey("PrinterFormatFlags").Value = CStr(2 Or 4 Or 128 Or 1024 Or 2048 Or 65536)
            .FindParameterFromKey("PrinterSeparatorCharacter").Value = "59"
            .FindParameterFromKey("PrinterLineStartCharacter").Value = "35"
            Assert.Equal("#DE;3E8000BC614E", New CPrintPreview().strPreview)
        End With
    End Sub

    <Fact>
    Public Sub TypedFreeTextReachesItsParameter()
        myReaderSettings.initSettings()
        registerStrings()
        myReaderSettings.init()
        Dim p As CParameter = myReaderSettings.FindParameterFromKey("WlanSSID")
        Using f As New Form
            Dim uc As New ucParComboBox2(p.Key, p.captionKey) With {.DataSource = p.ListItems, .IsNum = p.IsNum, .Parameter = p}
            f.Controls.Add(uc)
            Assert.Equal("SSID", uc.Text)
            uc.ComboBox1.Text = "meadow"
            uc.updateParameterValue()
            Assert.Equal("meadow", p.Value)
            uc.UpdateHighLight()
            Assert.True(uc.HighLight)
            Dim n As CParameter = myReaderSettings.FindParameterFromKey("AudioVolume")
            Dim un As New ucParComboBox2(n.Key, n.captionKey) With {.DataSource = n.update_listItems, .IsNum = n.IsNum, .Parameter = n}
            f.Controls.Add(un)
            n.Value = "2"
            un.updateControlValue()
            Assert.Equal(2, un.ItemData)
            Assert.Equal("Medium", un.ComboBox1.Text)
        End Using
    End Sub
End Class
