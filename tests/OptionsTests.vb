''' <summary>
''' These tests drive FormOptions through its controls, with the settings, broadcaster and caption
''' table shared as globals, so each test sets known values first and restores what it changed.
''' editLinkListExport opens the form on a given page, edits the link-list export options, checks
''' the preview and then clicks a button chosen by the caller, so one helper serves both Cancel and
''' OK. The show-all test listens for the config-changed broadcast and records the stored flag at
''' that moment. The update test writes version files into a temporary folder to check when an
''' update is requested.
''' </summary>
Public Class OptionsTests
    Public Sub New()
        TestEnv.Init()
        ' A fresh table is made first, so the captions registered next do not mix with entries
        ' another test class put into the global table.
        captionTable = New SortedDictionary(Of String, String)
        registerStrings()
        myReaderSettings.init()
        string_table_initialized = True
    End Sub

    Private Sub editLinkListExport(ByVal finish As Func(Of FormOptions, Button))
        ' The constructor argument picks the starting page, as the assertion below confirms
        ' through the selected tree node's name.
        Using f As New FormOptions("16.116.0")
            f.Show()
            ' The form's startup handlers must run before the controls are read or changed.
            Application.DoEvents()
            Assert.Equal("16.116.0", f.TreeView1.SelectedNode.Name)
            f.ComboBoxFieldSeparator.Text = ";"
            f.CheckBoxWriteColumnHeader.Checked = False
            ' The preview must already begin with "1;" and not a header line, so it is rebuilt
            ' from the edited controls before any button is pressed.
            Assert.StartsWith("1;", f.TextBoxExamplePreviewExport.Text)
            finish(f).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub OptionsStoreTheLinkListExportOnOkOnly()
        ' The starting values differ from what the helper enters, so a stored edit is visible.
        mySettings.ExportSeparatorLinkList = ","
        mySettings.ExportColumnHeaderLinkList = True
        ' Cancel must leave both settings as they were.
        editLinkListExport(Function(f) f.ButtonCancel)
        Assert.Equal(",", mySettings.ExportSeparatorLinkList)
        Assert.True(mySettings.ExportColumnHeaderLinkList)
        editLinkListExport(Function(f) f.ButtonOK)
        Assert.Equal(";", mySettings.ExportSeparatorLinkList)
        Assert.False(mySettings.ExportColumnHeaderLinkList)
    End Sub

    <Fact>
    Public Sub ShowAllIsStoredBeforeItsChangeIsAnnounced()
        mySettings.ReaderSettingsShowAll = False
        ' A show-in-settings file is written because, as the reader-settings test shows, showing
        ' all parameters is allowed only while such a file exists.
        IO.File.WriteAllLines(myPath.get_fullFileName_showInSettings, {"Display"})
        Dim heard As New List(Of Boolean)
        ' Other broadcast ids are ignored, so the list holds one entry per config-changed message.
        Dim listener As CBroadCaster.BroadcastReceivedEventHandler = Sub(id, p) If id = CBroadCaster.BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED Then heard.Add(mySettings.ReaderSettingsShowAll)
        AddHandler myBroadCaster.BroadcastReceived, listener
        Try
            Using f As New FormOptions("16.118.0")
                f.Show()
                Application.DoEvents()
                f.CheckBoxReaderSettingsShowAll.Checked = True
                f.ButtonOK.PerformClick()
            End Using
        Finally
            ' The handler, file and flag are reset even when the form throws, since later tests
            ' share them.
            RemoveHandler myBroadCaster.BroadcastReceived, listener
            IO.File.Delete(myPath.get_fullFileName_showInSettings)
            mySettings.ReaderSettingsShowAll = False
        End Try
        ' Exactly one message, and True at that moment, so the flag was stored before it was
        ' announced.
        Assert.Equal({True}, heard)
    End Sub

    <Fact>
    Public Sub UpdateCheckDownloadsOnlyANewerVersion()
        ' The process id keeps parallel runs of the suite from sharing a folder.
        Dim folder As String = Path.Combine(Path.GetTempPath, "selverix-update-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, "setup.sh"), "echo setup")
        ' A file URI makes the check read the version file from this folder.
        mySettings.write_str("Update", "versionURL", New Uri(Path.Combine(folder, "version.txt")).AbsoluteUri)
        CSoftwareUpdate.clearProgramUpdateRequest()

        ' The file names the running program's own version, so no update may be requested.
        IO.File.WriteAllLines(Path.Combine(folder, "version.txt"), {"version=" & My.Application.Info.Version.ToString, "setup=setup.sh"})
        Dialogs.AnswerNext(DialogResult.OK)
        CSoftwareUpdate.doProgramUpdateCheck(Nothing, False)
        Assert.False(CSoftwareUpdate.isProgramUpdateRequested)
        Assert.False(mySettings.isProgramUpdateCheckRequired)

        ' Now the file names version 99.0, and the dialog answer is Yes.
        IO.File.WriteAllLines(Path.Combine(folder, "version.txt"), {"version=99.0", "setup=setup.sh"})
        Dialogs.AnswerNext(DialogResult.Yes)
        CSoftwareUpdate.doProgramUpdateCheck(Nothing, False)
        Assert.True(CSoftwareUpdate.isProgramUpdateRequested)
        Assert.Equal(Path.Combine(CPath.Path_data, "setup.sh"), CSoftwareUpdate.programUpdater)
        ' Matching content shows setup.sh was copied into the data folder.
        Assert.Equal("echo setup", IO.File.ReadAllText(CSoftwareUpdate.programUpdater))
        CSoftwareUpdate.clearProgramUpdateRequest()
    End Sub
End Class
