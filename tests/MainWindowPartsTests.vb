Imports Selverix.USBClassLibrary

Public Class MainWindowPartsTests
    Public Sub New()
        TestEnv.Init()
    End Sub

    <Fact>
    Public Sub ButtonMenuFoldsAndSelects()
        Using f As New Form
            Dim side As New FlowLayoutPanel With {.Size = New Size(130, 600)}
            Dim band As New FlowLayoutPanel With {.Size = New Size(127, 300)}
            Dim header As New Button With {.Size = New Size(121, 22), .Margin = New Padding(4)}
            Dim a As New CheckBox With {.Appearance = Appearance.Button, .Size = New Size(107, 86)}
            Dim b As New CheckBox With {.Appearance = Appearance.Button, .Size = New Size(107, 86)}
            band.Controls.AddRange({header, a, b})
            side.Controls.Add(band)
            f.Controls.Add(side)
            Dim menu As New CButtonMenu(side)
            Dim clicked As Object = Nothing
            AddHandler menu.ButtonClick, Sub(s, e) clicked = s
            menu.clickBand(header)
            Assert.True(menu.isFolded(band))
            Assert.Equal(30, band.Height)
            menu.selectItem(b)
            menu.openSelected()
            Assert.False(menu.isFolded(band))
            Assert.Equal({False, True}, {a.Checked, b.Checked})
            click(a)
            Assert.Same(a, clicked)
            Assert.False(a.Checked)
            menu.selectItem(Nothing)
            Assert.False(b.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TaskProjectAcceptsOnlyItsOwnHeader()
        Dim good As String = Path.Combine(myPath.Path_taskDefinitions, "good.apr")
        Dim bad As String = Path.Combine(myPath.Path_taskDefinitions, "bad.apr")
        IO.File.WriteAllLines(good, {New CTaskProject().fileHeader, "weigh"})
        IO.File.WriteAllLines(bad, {"; another program's file", "weigh"})
        Assert.Equal(0, CTaskProject.check_fileHeader_taskProject(good))
        Assert.NotEqual(0, CTaskProject.check_fileHeader_taskProject(bad))
        Dim p As New CTaskProject
        Assert.False(p.load(bad))
        Assert.True(p.load(good))
        Assert.Equal({"weigh"}, p.Lines)
        Assert.False(p.needsToBeSaved)
        IO.File.Delete(bad)
    End Sub

    <Fact>
    Public Sub LanguageChosenOnTheSettingsPageChangesACaption()
        captionTable = New SortedDictionary(Of String, String)
        registerStrings()
        IO.File.WriteAllLines(Path.Combine(myPath.Path_language, "deutsch.lng"), {lng_file_header, "8.30=Sprache"})
        Using page As New FormAppSettings(MenuID.MID_GOTO_APPSETTINGS)
            page.registerCaptions()
            captionTable_english = New SortedDictionary(Of String, String)(captionTable)
            page.Show()
            Assert.Contains("deutsch.lng", page.ComboBoxLanguage.Items.Cast(Of String))
            page.ComboBoxLanguage.SelectedItem = "deutsch.lng"
            callPrivate(page, "ComboBoxLanguage_SelectionChangeCommitted", page.ComboBoxLanguage, EventArgs.Empty)
            Assert.Equal("Sprache", page.LabelLanguage.Text)
            Assert.Equal("deutsch.lng", currentLngFile)
            currentLngFile = ""
        End Using
    End Sub

    <Fact>
    Public Sub UsbStandInReportsARemoval()
        Dim usb As New USBClass
        Dim removed As Integer = 0, attached As Integer = 0
        AddHandler usb.USBDeviceRemoved, Sub(s, e) removed += 1
        AddHandler usb.USBDeviceAttached, Sub(s, e) attached += 1
        Dim handled As Boolean
        usb.ProcessWindowsMessage(&H219, New IntPtr(&H8004), IntPtr.Zero, handled)
        Assert.True(handled)
        usb.ProcessWindowsMessage(&H1C, New IntPtr(&H8000), IntPtr.Zero, handled)
        Assert.Equal({1, 0}, {removed, attached})
    End Sub
End Class
