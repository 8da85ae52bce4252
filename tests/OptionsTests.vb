Public Class OptionsTests
    Public Sub New()
        TestEnv.Init()
        captionTable = New SortedDictionary(Of String, String)
        registerStrings()
        myReaderSettings.init()
        string_table_initialized = True
    End Sub

    Private Sub editLinkListExport(ByVal finish As Func(Of FormOptions, Button))
        Using f As New FormOptions("16.116.0")
            f.Show()
            Application.DoEvents()
            Assert.Equal("16.116.0", f.TreeView1.SelectedNode.Name)
            f.ComboBoxFieldSeparator.Text = ";"
            f.CheckBoxWriteColumnHeader.Checked = False
            Assert.StartsWith("1;", f.TextBoxExamplePreviewExport.Text)
            finish(f).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub OptionsStoreTheLinkListExportOnOkOnly()
        mySettings.ExportSeparatorLinkList = ","
        mySettings.ExportColumnHeaderLinkList = True
        editLinkListExport(Function(f) f.ButtonCancel)
        Assert.Equal(",", mySettings.ExportSeparatorLinkList)
        Assert.True(mySettings.ExportColumnHeaderLinkList)
        editLinkListExport(Function(f) f.ButtonOK)
        Assert.Equal(";", mySettings.ExportSeparatorLinkList)
        Assert.False(mySettings.ExportColumnHeaderLinkList)
    End Sub

    <Fact>
    Public Sub SequencesAreRepaired()
        Assert.Equal("EID,sn,VID,AN", New CItemSequenceLinkListExport("EID,sn,XY,EID,VID").SequenceString)
        Assert.Equal("SN,AN,AT", New CItemSequenceAlertListDisplay("").SequenceString)
        Assert.Equal({"AT", "SN"}, New CItemSequenceAlertListExport("AT,an,SN").getShownItemKeys)
    End Sub

    <Fact>
    Public Sub ExportLineAndHeaderLeaveOutAHiddenField()
        Using page As New FormMemory(MenuID.MID_GOTO_MEMORY)
            page.registerCaptions()
            Dim seq As String = "EID,sn,DATE,TIME,VID,at,TT"
            Assert.Equal("Tag number" & vbTab & "Date" & vbTab & "Time" & vbTab & "Visual ID" & vbTab & "Tag type", buildColumnHeadersMemory(seq, textTab))
            Assert.Equal("999000012345678 30.03.17 12:30 Dolly HDX", buildExportLine_memory(seq, "1", "30.03.17", "12:30", "999000012345678", "Dolly", "Sick", "HDX", textSpace))
        End Using
    End Sub

    <Fact>
    Public Sub EachTagNumberFormat()
        Dim t As New CTagNumber("1000000999000012345678")
        Assert.Equal("999000012345678", t.strTagNumber(CAppSettings.enumEidFormats.ISO_15))
        Assert.Equal("999 000012345678", t.strTagNumber(CAppSettings.enumEidFormats.ISO_COUNTRY_SPACE))
        Assert.Equal("1000000999000012345678", t.strTagNumber(CAppSettings.enumEidFormats.FULL_22))
        Assert.Equal("8000F9C000BC614E", t.strTagNumber(CAppSettings.enumEidFormats.HEX))
        myReaderSettings.FindParameterFromKey("EidDownloadFormat").Value = "1"
        Assert.Equal("999 000012345678", t.strTagNumber(CAppSettings.enumEidFormats.READER_FORMAT))
        Assert.Equal(5, eidFormats.Count)
    End Sub

    <Fact>
    Public Sub UpdateCheckDownloadsOnlyANewerVersion()
        Dim folder As String = Path.Combine(Path.GetTempPath, "selverix-update-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, "setup.sh"), "echo setup")
        mySettings.write_str("Update", "versionURL", New Uri(Path.Combine(folder, "version.txt")).AbsoluteUri)
        CSoftwareUpdate.clearProgramUpdateRequest()

        IO.File.WriteAllLines(Path.Combine(folder, "version.txt"), {"version=" & My.Application.Info.Version.ToString, "setup=setup.sh"})
        Dialogs.AnswerNext(DialogResult.OK)
        CSoftwareUpdate.doProgramUpdateCheck(Nothing, False)
        Assert.False(CSoftwareUpdate.isProgramUpdateRequested)
        Assert.False(mySettings.isProgramUpdateCheckRequired)

        IO.File.WriteAllLines(Path.Combine(folder, "version.txt"), {"version=99.0", "setup=setup.sh"})
        Dialogs.AnswerNext(DialogResult.Yes)
        CSoftwareUpdate.doProgramUpdateCheck(Nothing, False)
        Assert.True(CSoftwareUpdate.isProgramUpdateRequested)
        Assert.Equal(Path.Combine(CPath.Path_data, "setup.sh"), CSoftwareUpdate.programUpdater)
        Assert.Equal("echo setup", IO.File.ReadAllText(CSoftwareUpdate.programUpdater))
        CSoftwareUpdate.clearProgramUpdateRequest()
    End Sub
End Class
