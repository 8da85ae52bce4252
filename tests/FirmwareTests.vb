''' <summary>
''' Checks how firmware-update files in the update folder are found, sorted and counted, and that
''' the barcode options form writes its choice to the reader. The files' names carry the target and
''' version, so sorting and counting are checked from the names alone.
''' </summary>
Public Class FirmwareTests
    Public Sub New()
        TestEnv.Init()
    End Sub

    <Fact>
    Public Sub UpdateFilesAreFoundPerTargetNewestFirst()
        For Each f As String In Directory.GetFiles(myPath.Path_fwUpdates)
            IO.File.Delete(f)
        Next
        ' An ordinal descending string sort would put v2.9 before v2.10, so v2.10 first means
        ' versions are compared as numbers; full.wav matches no target and is counted nowhere,
        ' giving 2, 1, 1.
        For Each name As String In {"reader_v2.9.bin", "reader_v2.10.bin", "bluetooth_1.4.bin", "wlan_3.0.exe", "full.wav"}
            IO.File.WriteAllText(Path.Combine(myPath.Path_fwUpdates, name), name)
        Next
        Dim reader = CUpdateFile.getUpdateFiles_reader
        Assert.Equal({"v2.10", "v2.9"}, reader.Select(Function(u) u.VersionString))
        Assert.Equal(".bin", reader(0).FileType)
        Assert.Equal("v2.10   (reader_v2.10.bin)", reader(0).ToString)
        Assert.Equal("3.0", CUpdateFile.getUpdateFiles_wlan.Single.VersionString)
        Dim r, b, w As Integer
        CUpdateFile.countUpdateFiles(r, b, w)
        Assert.Equal({2, 1, 1}, {r, b, w})
    End Sub

    <Fact>
    Public Sub BarcodeOptionsAreSentToTheReader()
        Using s As StandIn = (New StandIn).Connect()
            Using f As New FormBarcodeCustomConfig
                f.Show()
                Application.DoEvents()
                Assert.False(f.CheckBoxBarcodeType.Checked)
                f.CheckBoxBarcode.Checked = True
                f.CheckBoxBarcodeType.Checked = True
                f.ButtonOK.PerformClick()
            End Using
            Dim value As String = ""
            myDleMachine.getParameter("JoinDataBarcodeOptions", value)
            ' The reader starts at 0, and with both boxes checked the form must upload 3.
            Assert.Equal("3", value)
        End Using
    End Sub
End Class
