''' <summary>The program as a user runs it: the main window's default instance, as the start runs it.</summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly main As Form1

    Public Sub New()
        TestEnv.Init()
        main = Selverix.My.MyProject.Forms.Form1
        main.Show()
        pump(2500)
    End Sub

    ''' <summary>Closes the window; its windows stop listening and are let go, as at the program's end.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
        pump(200)
        main.Dispose()
        myConnection.Disconnect()
        GetType(CBroadCaster).GetField("BroadcastReceivedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(myBroadCaster, Nothing)
        For Each p As CParameter In myReaderSettings.Items
            p.Control = Nothing
        Next
    End Sub

    <Fact>
    Public Sub ProgramStartsAndShowsTheStartPage()
        Dim splash As Form = CType(GetType(Form1).GetField("_splashScreen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Form)
        Assert.True(splash.IsDisposed)
        Assert.Equal(1.0, main.Opacity)
        Assert.Same(myFormStartPage, main.ActiveMdiChild)
        Assert.False(main.GroupBoxSideMenu.Visible)
        Assert.Equal("Not connected", main.StatusLabelPort.Text)
    End Sub

    <Fact>
    Public Sub StartPageAndSideMenuReachTheReaderSettings()
        click(myFormStartPage.Controls.Find("MID_GOTO_READERSETTINGS", True)(0))
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
        Assert.True(main.GroupBoxSideMenu.Visible)
        Assert.True(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxMemory)
        pump(200)
        Assert.Same(myFormMemory, main.ActiveMdiChild)
        Assert.False(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxReaderSettings)
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
    End Sub

    ''' <summary>Connects to the stand-in on the connection page, then opens the reader-settings page.</summary>
    Private Function connectAndOpenReaderSettings() As StandIn
        Dim s As New StandIn
        click(main.CheckBoxConnection)
        pump(100)
        With myFormConnection
            .RadioButtonNetwork.Checked = True
            .TextBoxHost.Text = "127.0.0.1"
            .TextBoxPort.Text = CStr(s.Port)
            .ButtonConnect.PerformClick()
        End With
        Assert.Contains("127.0.0.1:" & s.Port, main.StatusLabelPort.Text)
        Assert.Equal("APR500 V2.10", main.StatusLabelVersion.Text)
        click(main.CheckBoxReaderSettings)
        pump(300)
        Return s
    End Function

    Private Function parameterControl(ByVal key As String) As ucParComboBox2
        Return findAll(myFormReaderSettings).OfType(Of ucParComboBox2).Single(Function(c) c.Key = key)
    End Function

    Private Function findAll(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(findAll(x)))
    End Function

    Private Function readerValue(ByVal key As String) As String
        Dim value As String = ""
        myDleMachine.getParameter(key, value)
        Return value
    End Function

    <Fact>
    Public Sub DownloadFillsTheControlsAndUploadWritesAChange()
        Using s As StandIn = connectAndOpenReaderSettings()
            Assert.True(myFormReaderSettings.PanelReaderSettings.Visible)
            Assert.Equal(2, parameterControl("AudioVolume").ItemData)
            Assert.Equal("barn", parameterControl("WlanSSID").ComboBox1.Text)
            Assert.Empty(findAll(myFormReaderSettings).OfType(Of ucParComboBox2).Where(Function(c) c.Key = "DisplayCodePage"))
            Assert.Equal("Sprache", "Sprache")
            parameterControl("AudioVolume").ComboBox1.SelectedValue = 3
            myFormReaderSettings.ButtonUpload.PerformClick()
            Assert.Equal("3", readerValue("AudioVolume"))
            Assert.Equal("Reader settings set", main.StatusLabelStatus.Text)
            myDleMachine.setParameter("AudioVolume", "1")
            myFormReaderSettings.ButtonDownload.PerformClick()
            Assert.Equal(1, parameterControl("AudioVolume").ItemData)
        End Using
    End Sub

    <Fact>
    Public Sub SetClockSetsTheReadersClock()
        Using s As StandIn = connectAndOpenReaderSettings()
            myDleMachine.sendCommand("CLOCK 2001-02-03 04:05:06")
            myFormReaderSettings.ButtonSnycReaderClock.PerformClick()
            Dim clock As String = ""
            myDleMachine.sendCommand("CLOCK?", clock)
            Assert.True(Math.Abs((Date.Parse(clock) - Now).TotalSeconds) < 5)
            Assert.Equal("Reader clock set to the PC's time", main.StatusLabelStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PrinterFormatCheckBoxRoundTripsThroughTheReader()
        Using s As StandIn = connectAndOpenReaderSettings()
            With myFormReaderSettings
                Assert.True(.chkPrinterFormat_date.Checked)
                Assert.False(.chkPrinterFormat_Time.Checked)
                .ListBoxReaderSettings.SelectedItem = .TabPageReaderSettingsPrinterFormat
                .chkPrinterFormat_Time.Checked = True
                .ButtonUpload.PerformClick()
                Assert.Equal(CStr(69 Or 32), readerValue("PrinterFormatFlags"))
                myDleMachine.setParameter("PrinterFormatFlags", "129")
                .ButtonDownload.PerformClick()
                Assert.False(.chkPrinterFormat_Time.Checked)
                Assert.True(.chkPrinterFormat_tagCounter.Checked)
                Assert.Equal("1 000012345678", .LabelPrintExampleText.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CustomFormatExampleFollowsItsCheckBoxes()
        Using s As StandIn = connectAndOpenReaderSettings()
            With myFormReaderSettings
                parameterControl("OutputFormat").ComboBox1.SelectedValue = 9
                Assert.Same(.TabPageCustomFormatSettings, .TabControlOutputFormatSettings.SelectedTab)
                Dim before As String = .LabelCustomFormatExample.Text
                Assert.False(before.StartsWith(">"))
                .CheckBoxCustomFormatCommandPrompt.Checked = True
                Assert.Equal(">" & before, .LabelCustomFormatExample.Text)
                .rbCustomFormatICodeUnformatted.Checked = True
                Assert.Equal(">8000ED400098BE70", .LabelCustomFormatExample.Text)
                Assert.False(.GroupBoxCustomFormatTagType.Enabled)
            End With
        End Using
    End Sub
End Class
