''' <summary>The program as a user runs it: the main window's default instance, as the start runs it.</summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' This is the My.Forms default instance; once it is disposed, the next My.Forms.Form1 access
    ''' makes a new window, which the restart tests use.
    ''' </summary>
    Private ReadOnly main As Form1

    Public Sub New()
        TestEnv.Init()
        ' Pumping for 2500 ms lets the start sequence, splash screen included, finish before any
        ' assertion.
        main = Selverix.My.MyProject.Forms.Form1
        main.Show()
        pump(2500)
    End Sub

    ''' <summary>Closes the window; its windows stop listening and are let go, as at the program's end.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        endProgram(main)
    End Sub

    Private Shared Sub endProgram(ByVal main As Form1)
        ' Close runs before Dispose so the closing handlers run, including the one that stores the
        ' bounds the next start restores.
        If Not main.IsDisposed Then main.Close()
        ' Lets the closing messages be handled before disposal.
        pump(200)
        main.Dispose()
        ' The connection is shared across tests, so it is dropped here.
        myConnection.Disconnect()
        ' VB keeps an event's handlers in a hidden field named after the event plus Event;
        ' clearing it detaches every handler that the disposed windows registered.
        GetType(CBroadCaster).GetField("BroadcastReceivedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(myBroadCaster, Nothing)
        For Each p As CParameter In myReaderSettings.Items
            ' Each shared parameter is unbound from its control, which went with the disposed
            ' window.
            p.Control = Nothing
        Next
    End Sub

    <Fact>
    Public Sub ProgramStartsAndShowsTheStartPage()
        ' The private splash field is read by reflection; after the start pump it must be
        ' disposed.
        Dim splash As Form = CType(GetType(Form1).GetField("_splashScreen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Form)
        Assert.True(splash.IsDisposed)
        Assert.Equal(1.0, main.Opacity)
        Assert.Same(myFormStartPage, main.ActiveMdiChild)
        Assert.False(main.GroupBoxSideMenu.Visible)
        Assert.Equal("Not connected", main.StatusLabelPort.Text)
    End Sub

    <Fact>
    Public Sub StartPageAndSideMenuReachTheReaderSettings()
        ' Find searches nested controls too; (0) throws if nothing matches.
        click(myFormStartPage.Controls.Find("MID_GOTO_READERSETTINGS", True)(0))
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
        Assert.True(main.GroupBoxSideMenu.Visible)
        Assert.True(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxMemory)
        pump(200)
        Assert.Same(myFormMemory, main.ActiveMdiChild)
        ' The side-menu boxes act as a radio group.
        Assert.False(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxReaderSettings)
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
    End Sub

    ''' <summary>Connects to the stand-in on the connection page, then opens the reader-settings page.</summary>
    Private Function connectAndOpenReaderSettings() As StandIn
        ' Created first so its Port can be typed into the form.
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
        ' The model and firmware come from the VER answer: APR500 and 2.10.
        Assert.Equal("APR500 V2.10", main.StatusLabelVersion.Text)
        click(main.CheckBoxReaderSettings)
        ' The pump lets the page open and download the parameters.
        pump(300)
        Return s
    End Function

    Private Function parameterControl(ByVal key As String) As ucParComboBox2
        ' Single throws for zero or several matches, so an absent key is checked with Where
        ' instead, as for DisplayCodePage.
        Return findAll(myFormReaderSettings).OfType(Of ucParComboBox2).Single(Function(c) c.Key = key)
    End Function

    Private Function findAll(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first, each control before its children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(findAll(x)))
    End Function

    Private Function readerValue(ByVal key As String) As String
        Dim value As String = ""
        ' The result code is ignored.
        myDleMachine.getParameter(key, value)
        Return value
    End Function

    <Fact>
    Public Sub DownloadFillsTheControlsAndUploadWritesAChange()
        Using s As StandIn = connectAndOpenReaderSettings()
            Assert.True(myFormReaderSettings.PanelReaderSettings.Visible)
            ' The reader's defaults, AudioVolume 2 and WlanSSID barn, show that the download
            ' reached the controls.
            Assert.Equal(2, parameterControl("AudioVolume").ItemData)
            Assert.Equal("barn", parameterControl("WlanSSID").ComboBox1.Text)
            ' The APR500 lacks DisplayCodePage, so no control may exist for it.
            Assert.Empty(findAll(myFormReaderSettings).OfType(Of ucParComboBox2).Where(Function(c) c.Key = "DisplayCodePage"))
            Assert.Equal("Reader settings read", main.StatusLabelStatus.Text)
            parameterControl("AudioVolume").ComboBox1.SelectedValue = 3
            parameterControl("WlanSSID").ComboBox1.Text = "meadow"
            myFormReaderSettings.ButtonUpload.PerformClick()
            Assert.Equal("3", readerValue("AudioVolume"))
            Assert.Equal("meadow", readerValue("WlanSSID"))
            Assert.Equal("Reader settings set", main.StatusLabelStatus.Text)
            ' Changed behind the form's back; the download must bring the control back to 1.
            myDleMachine.setParameter("AudioVolume", "1")
            myFormReaderSettings.ButtonDownload.PerformClick()
            Assert.Equal(1, parameterControl("AudioVolume").ItemData)
        End Using
    End Sub

    <Fact>
    Public Sub SetClockSetsTheReadersClock()
        Using s As StandIn = connectAndOpenReaderSettings()
            ' Setting a far-off reader time first means a pass proves the button moved the clock
            ' to within 5 seconds of the PC's.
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
                ' The default PrinterFormatFlags value of 69 is 1 + 4 + 64; the test expects date
                ' checked and time clear.
                Assert.True(.chkPrinterFormat_date.Checked)
                Assert.False(.chkPrinterFormat_Time.Checked)
                .ListBoxReaderSettings.SelectedItem = .TabPageReaderSettingsPrinterFormat
                .chkPrinterFormat_Time.Checked = True
                .ButtonUpload.PerformClick()
                ' Checking time adds 32: 69 Or 32 = 101.
                Assert.Equal(CStr(69 Or 32), readerValue("PrinterFormatFlags"))
                ' 1 Or 4 Or 64 Or 128 = 197; downloading it must clear time and check the tag
                ' counter.
                myDleMachine.setParameter("PrinterFormatFlags", CStr(1 Or 4 Or 64 Or 128))
                .ButtonDownload.PerformClick()
                Assert.False(.chkPrinterFormat_Time.Checked)
                Assert.True(.chkPrinterFormat_tagCounter.Checked)
                Assert.Equal("1 276 000012345678 30.03.17", .LabelPrintExampleText.Text)
                ' 2 + 4 + 128 + 1024 + 2048 + 65536 = 68742.
                myDleMachine.setParameter("PrinterFormatFlags", CStr(2 Or 4 Or 128 Or 1024 Or 2048 Or 65536))
                .ButtonDownload.PerformClick()
                Assert.Equal("#DE;3E8000BC614E", .LabelPrintExampleText.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CustomFormatExampleFollowsItsCheckBoxes()
        Using s As StandIn = connectAndOpenReaderSettings()
            With myFormReaderSettings
                ' Output format 9 must switch the tabs to the custom-format page.
                parameterControl("OutputFormat").ComboBox1.SelectedValue = 9
                Assert.Same(.TabPageCustomFormatSettings, .TabControlOutputFormatSettings.SelectedTab)
                Dim before As String = .LabelCustomFormatExample.Text
                Assert.False(before.StartsWith(">"))
                .CheckBoxCustomFormatCommandPrompt.Checked = True
                ' The prompt box only puts > in front of the example.
                Assert.Equal(">" & before, .LabelCustomFormatExample.Text)
                .rbCustomFormatICodeUnformatted.Checked = True
                Assert.Equal(">8000ED400098BE70", .LabelCustomFormatExample.Text)
                ' Choosing the unformatted code also disables the tag-type group.
                Assert.False(.GroupBoxCustomFormatTagType.Enabled)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndLoadASettingsFile()
        Using s As StandIn = connectAndOpenReaderSettings()
            ' A GUID name keeps this file apart from any left by earlier runs.
            Dim file As String = Path.Combine(myPath.Path_configuration, Guid.NewGuid.ToString("N") & ".alSettings")
            parameterControl("AudioVolume").ComboBox1.SelectedValue = 3
            ' Queued before the click because the dialog is modal: the 100 ms timer in WhenShown
            ' fires inside the dialog's message loop, types the name and presses Save or Open.
            AnswerFileDialog(file)
            myFormReaderSettings.MenuItemSave.PerformClick()
            Assert.Contains("AudioVolume=3", IO.File.ReadAllLines(file))
            ' The model lacks DisplayCodePage, so the file must not carry it.
            Assert.DoesNotContain("DisplayCodePage=", IO.File.ReadAllText(file))
            ' Set to 1 after saving, so reading 3 back proves the load worked.
            parameterControl("AudioVolume").ComboBox1.SelectedValue = 1
            AnswerFileDialog(file)
            myFormReaderSettings.MenuItemLoad.PerformClick()
            Assert.Equal(3, parameterControl("AudioVolume").ItemData)
            ' The load is expected to remember the file's folder.
            Assert.Equal(Path.GetDirectoryName(file), myPath.Path_configuration)
        End Using
    End Sub

    <Fact>
    Public Sub QuickMenuShowsItsFunctionsByNameAndUploadsAChoice()
        Using s As StandIn = connectAndOpenReaderSettings()
            With myFormReaderSettings
                .ListBoxReaderSettings.SelectedItem = .TabPageReaderQuickMenu
                Dim combo As ComboBox = .UcComboText1.ComboBox1
                ' QMenu0 is 1,Read on the reader; the combo shows it by its function name.
                Assert.Equal("Read tags", combo.Text)
                combo.SelectedIndex = combo.FindStringExact("Print")
                .ButtonUpload.PerformClick()
            End With
            ' Only the number before the comma changes; the text after it is kept.
            Assert.Equal("5,Read", readerValue("QMenu0"))
        End Using
    End Sub

    <Fact>
    Public Sub EditedPrinterHeaderIsUploaded()
        Using s As StandIn = connectAndOpenReaderSettings()
            With myFormReaderSettings
                .ListBoxReaderSettings.SelectedItem = .TabPageReaderSettingsPrinterHeaders
                ' My Farm is the reader's PrinterHeader1.
                Assert.Equal("My Farm", .TextBoxPrinterHeader1.Text)
                .TextBoxPrinterHeader2.Text = "Field 7"
                .ButtonUpload.PerformClick()
            End With
            Assert.Equal("Field 7", readerValue("PrinterHeader2"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadingAFileOfAnotherKindShowsAnErrorAndKeepsTheValues()
        Using s As StandIn = connectAndOpenReaderSettings()
            Dim file As String = Path.Combine(myPath.Path_configuration, "bad.alSettings")
            IO.File.WriteAllText(file, "just some text")
            AnswerFileDialog(file)
            ' The error box is modal, so its OK is queued before the load; AnswerNext records the
            ' box's text in Dialogs.seen.
            Dialogs.AnswerNext(DialogResult.OK)
            myFormReaderSettings.MenuItemLoad.PerformClick()
            Assert.Contains("Wrong file type", Dialogs.seen.Last)
            ' The downloaded values remain, so the failed load changed nothing.
            Assert.Equal(2, parameterControl("AudioVolume").ItemData)
            Assert.Equal("barn", parameterControl("WlanSSID").ComboBox1.Text)
            Assert.True(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SerialDeviceThatComesAndGoesShowsOnTheConnectionPage()
        Dim device As String = "/dev/ttyUSB7"
        ' Guards against deleting an existing device in Finally.
        Assert.False(IO.File.Exists(device))
        Try
            ' A link to /dev/null named like a USB serial device; the port watch polls every
            ' second, so 1500 ms covers at least one tick.
            Process.Start("ln", "-s /dev/null " & device).WaitForExit()
            pump(1500)
            click(main.CheckBoxConnection)
            Assert.Contains(device, myFormConnection.ComboBoxPort.Items.Cast(Of String))
        Finally
            IO.File.Delete(device)
        End Try
        pump(1500)
        click(main.CheckBoxMemory)
        ' Leaving and reopening the connection page refills its port list.
        click(main.CheckBoxConnection)
        Assert.DoesNotContain(device, myFormConnection.ComboBoxPort.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ClosingStoresTheBoundsTheNextStartRestores()
        ' The closing handlers must store these bounds, and the next start must restore them
        ' exactly.
        main.SetBounds(40, 30, 900, 650)
        pump(100)
        endProgram(main)
        Dim again As Form1 = Selverix.My.MyProject.Forms.Form1
        Assert.NotSame(main, again)
        again.Show()
        pump(300)
        Assert.Equal(New Rectangle(40, 30, 900, 650), again.Bounds)
        endProgram(again)
    End Sub

    ''' <summary>A file to drop, written in a folder of this test run outside the program's own.</summary>
    Private Function fileToDrop(ByVal name As String, ParamArray lines As String()) As String
        ' A folder per process keeps the dropped files outside the program's folders.
        Dim folder As String = Path.Combine(Path.GetTempPath, "selverix-drop-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(folder)
        IO.File.WriteAllLines(Path.Combine(folder, name), lines)
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>Drops the files on the main window, as the desktop does.</summary>
    Private Sub drop(ParamArray files As String())
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected, so reflection calls it, which raises the window's DragDrop
        ' handlers.
        GetType(Form).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {e})
    End Sub

    <Fact>
    Public Sub DroppedLanguageFileLandsInTheLanguageFolder()
        ' Deleted first so its presence afterwards proves the drop copied it.
        IO.File.Delete(Path.Combine(myPath.Path_language, "dropped.lng"))
        drop(fileToDrop("dropped.lng", lng_file_header, "1.11=Daten"))
        Assert.True(IO.File.Exists(Path.Combine(myPath.Path_language, "dropped.lng")))
        ' The language list must pick up the file at once.
        Assert.Contains("dropped.lng", myFormAppSettings.ComboBoxLanguage.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub DroppedShowInSettingsFileIsTakenAndAnotherNameRefused()
        Try
            ' The refusal shows a modal message box, so its OK is queued before the drop.
            Dialogs.AnswerNext(DialogResult.OK)
            drop(fileToDrop("other.cfg", "Display"))
            Assert.Contains("Wrong file type", Dialogs.seen.Last)
            Assert.False(IO.File.Exists(myPath.get_fullFileName_showInSettings))
            drop(fileToDrop(myPath.get_fileName_showInSettings, "Display"))
            Assert.Equal({"Display"}, IO.File.ReadAllLines(myPath.get_fullFileName_showInSettings))
        Finally
            ' Removed so later runs find no such file.
            IO.File.Delete(myPath.get_fullFileName_showInSettings)
        End Try
    End Sub

    <Fact>
    Public Sub DroppedTaskProjectLandsInTheTasksFolderAndAnotherProgramsFileDoesNot()
        Try
            ' One drop with two files: only the first starts with the header from CTaskProject.
            drop(fileToDrop("good.apr", New CTaskProject().fileHeader, "weigh"), fileToDrop("bad.apr", "; another program's file", "weigh"))
            Assert.Equal({"good.apr"}, Directory.GetFiles(myPath.Path_taskDefinitions).Select(AddressOf Path.GetFileName))
        Finally
            ' Emptied so other tests see no task projects.
            For Each f As String In Directory.GetFiles(myPath.Path_taskDefinitions)
                IO.File.Delete(f)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ProgramSettingsOpenTheOptionsAtTheirPage()
        click(main.CheckBoxAppSettings)
        Dim shown As String = Nothing
        ' Set up before the click that opens the modal options; it records the selected node and
        ' then cancels.
        WhenShown(Of FormOptions)(Sub(f)
                                      shown = f.TreeView1.SelectedNode?.Name
                                      f.ButtonCancel.PerformClick()
                                  End Sub)
        ' Settings buttons are found by their Tag; 11 must open the options at node 16.114.0.
        allControls(myFormAppSettings).OfType(Of Button).First(Function(b) CStr(b.Tag) = "11").PerformClick()
        Assert.Equal("16.114.0", shown)
    End Sub

    <Fact>
    Public Sub DisplayOptionsHideMoveAndFitTheListColumns()
        click(main.CheckBoxAppSettings)
        Dim header As String = Nothing
        ' Hides VID, moves EID up one place, reads the export preview header, then OK applies the
        ' changes.
        WhenShown(Of FormOptions)(Sub(f)
                                      f.TreeView1.SelectedNode = f.TreeView1.Nodes.Find("16.111.0", True)(0)
                                      f.ListViewDisplayFields.Items("VID").Checked = False
                                      f.ListViewDisplayFields.Items("EID").Selected = True
                                      f.ButtonFieldUpDisplay.PerformClick()
                                      f.TreeView1.SelectedNode = f.TreeView1.Nodes.Find("16.117.0", True)(0)
                                      header = f.TextBoxExamplePreviewExport.Lines(0)
                                      f.ButtonOK.PerformClick()
                                  End Sub)
        allControls(myFormAppSettings).OfType(Of Button).First(Function(b) CStr(b.Tag) = "10").PerformClick()
        Assert.Equal("No.,Alert,Alert text", header)
        ' With auto-size on, a resize must fit the memory columns: hidden VID at width 0 and Date
        ' below 120.
        mySettings.AutoSizeListViewColumns = 1
        main.Width += 20
        With myFormMemory
            Assert.Equal(0, .ColumnHeaderVID.Width)
            Assert.True(.ColumnHeaderEID.DisplayIndex < .ColumnHeaderTime.DisplayIndex)
            Assert.InRange(.ColumnHeaderDate.Width, 1, 119)
        End With
        ' Worked: from EID,sn,XY,EID,VID the expected order is EID, sn, VID, AN, so the unknown XY
        ' and the repeated EID are dropped and the unnamed AN is appended.
        mySettings.DisplayItemSequenceLinkList = "EID,sn,XY,EID,VID"
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_LISTVIEW_COLUMN_ORDER_CHANGED, 3)
        Assert.Equal({"EID", "sn", "VID", "AN"}, myFormLinkList.ListViewLinkList.Columns.Cast(Of ColumnHeader).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name))
    End Sub

    <Fact>
    Public Sub ReaderFirmwareUpdateRunsItsUpdateProgram()
        Dim updater As String = Path.Combine(myPath.Path_fwUpdates, "reader_v3.0.exe")
        ' An executable shell script named as reader update 3.0; its echo must reach the final
        ' message box.
        IO.File.WriteAllText(updater, "#!/bin/sh" & vbLf & "echo reader update success" & vbLf)
        Process.Start("chmod", "+x " & updater).WaitForExit()
        Using s As StandIn = connectAndOpenReaderSettings()
            Assert.True(myFormReaderSettings.ButtonFirmwareUpdate.Visible)
            Dim versions As String = Nothing
            ' Queued before the modal update window opens; inside it, the answer for the closing
            ' box is queued before Start.
            WhenShown(Of FormFirmwareUpdate)(Sub(f)
                                                 versions = f.LabelVersionReader.Text & " / " & f.LabelVersionUpdate.Text
                                                 f.ButtonNext.PerformClick()
                                                 Dialogs.AnswerNext(DialogResult.OK)
                                                 f.ButtonStart.PerformClick()
                                             End Sub)
            myFormReaderSettings.menuItemUpdateReader.PerformClick()
            ' Reader 2.10 against file 3.0 gives older and newer.
            Assert.Equal("2.10 (older) / 3.0 (newer)", versions)
            Assert.Contains("reader update success", Dialogs.seen.Last)
            Assert.True(main.Visible)
        End Using
        ' Deleted so other tests find only their own update files.
        IO.File.Delete(updater)
    End Sub

    <Fact>
    Public Sub SerialMonitorShowsTheLinksTraffic()
        main.menuItemSerialMonitor.PerformClick()
        Assert.True(main.menuItemSerialMonitor.Checked)
        Using s As StandIn = connectAndOpenReaderSettings()
            ' > marks what was sent and < the answer; connecting sends VER.
            Assert.Contains("> VER", mySerialMonitor.Lines)
            Assert.Contains(mySerialMonitor.Lines, Function(l) l.StartsWith("< OK model=APR500"))
        End Using
        main.menuItemSerialMonitor.PerformClick()
        Assert.False(mySerialMonitor.isOpen)
    End Sub

    <Fact>
    Public Sub StartFindsANewerProgramVersion()
        ' Ended first so a fresh start reads the update settings written below.
        endProgram(main)
        Dim folder As String = Path.Combine(Path.GetTempPath, "selverix-start-update-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(folder)
        IO.File.WriteAllLines(Path.Combine(folder, "version.txt"), {"version=99.0", "setup=setup.sh"})
        ' The version file is reached through a file URI, so no network is needed.
        mySettings.write_str("Update", "versionURL", New Uri(Path.Combine(folder, "version.txt")).AbsoluteUri)
        ' An empty LastCheck with a daily interval makes a check due at this start.
        mySettings.write_str("Update", "LastCheck", "")
        mySettings.ProgramUpdateInterval = CConstants.ProgramUpdateInterval.Daily
        Dim again As Form1 = Selverix.My.MyProject.Forms.Form1
        again.Show()
        pump(3000)
        Assert.True(again.StatusButtonUpdateAvailable.Visible)
        ' The start recorded its check, so none is due now.
        Assert.False(mySettings.isProgramUpdateCheckRequired)
        endProgram(again)
    End Sub
End Class
