' Code-behind for the reader settings form that moves configuration between the connected reader,
' the form's controls and settings files. Reads pull every setting from the reader and then push
' values into the controls in a fixed order. Uploads, quick-menu sends and saves first copy
' control values back into the parameter objects. Each transfer disables part of the UI and shows
' progress, then calls transmission_start_stop_readersettings(False), which re-runs updateGUI so
' the button states match the connection and the bSettingsAvailable flag. Printer format options
' are packed into one bit-flag parameter, and start and separator characters are stored as
' character codes.
Option Strict On

Imports System.ComponentModel


Partial Public Class FormReaderSettings : Inherits System.Windows.Forms.Form

#Region "Functions"
    ''' <summary>
    ''' Gives every control a fixed numeric Tag, and the form its FormID. The numbers are grouped by
    ''' area: 1–71 for toolbar and tab pages, 300 for Bluetooth, 530–597 for printer, 700–721 for
    ''' quick menu, 800 for WLAN, 900–971 for output format. Each number is used once, except that
    ''' every UcComboText shares its number with its own LabelCaption.
    ''' </summary>
    Private Sub setMyTags()

        Tag = FormID.FID_READERSETTINGS

        LabelTitle.Tag = 1
        ButtonFileMenu.Tag = 10
        MenuItemLoad.Tag = 11
        MenuItemSave.Tag = 12

        ButtonDownload.Tag = 20
        ButtonUpload.Tag = 30

        ButtonSnycReaderClock.Tag = 40

        ButtonFirmwareUpdate.Tag = 41
        menuItemUpdateReader.Tag = 42
        menuItemUpdateWlan.Tag = 43
        menuItemUpdateBluetooth.Tag = 44

        LabelDeviceSettingsNotAvailable.Tag = 50
        TabPageReaderSettings.Tag = 60
        TabPageDisplay.Tag = 61
        TabPagePrinter.Tag = 62
        TabPageReaderSettingsPrinterFormat.Tag = 63
        TabPageReaderSettingsPrinterHeaders.Tag = 64
        TabPageBluetooth.Tag = 65
        TabPageWlan.Tag = 66
        TabPageScale.Tag = 67
        TabPageInterface.Tag = 68
        TabPageReaderQuickMenu.Tag = 69

        TabPageReaderSettingsOutputFormat.Tag = 70

        TabPageJoinData.Tag = 71

        GroupBoxBluetoothInfo.Tag = 300

        GroupBoxPrinterHeaders.Tag = 530
        TextBoxPrinterHeader1.Tag = 531
        TextBoxPrinterHeader2.Tag = 532
        TextBoxPrinterHeader3.Tag = 533
        TextBoxPrinterHeader4.Tag = 534
        TextBoxPrinterHeader5.Tag = 535
        TextBoxPrinterHeader6.Tag = 536

        GroupBoxPrinterFooters.Tag = 537
        TextBoxPrinterFooter1.Tag = 538
        TextBoxPrinterFooter2.Tag = 539

        ButtonPrinterHeadersClearFields.Tag = 540

        GroupBoxPrinterPreviewHeaders.Tag = 541

        GroupBoxPrinterFontSize.Tag = 550
        ComboBoxPrinterFormat_fontSize.Tag = 551

        GroupBoxPrintTagnumberFormat.Tag = 555
        rbPrinterTagnumerISO.Tag = 556
        rbPrinterTagnumerHEX.Tag = 557
        GroupBoxPrinterSelectData.Tag = _
            560
        chkPrinterFormat_tagCounter.Tag = 561
        chkPrinterFormat_countryCode.Tag = 562
        chkPrinterFormat_animalFlag.Tag = 563
        chkPrinterFormat_tagType.Tag = 564
        chkPrinterFormat_Time.Tag = 565
        chkPrinterFormat_date.Tag = 566
        ComboBoxPrinterFormat_ccFormat.Tag = 567
        GroupBoxPrintOptions.Tag = 570
        chkPrinterFormat_indentation.Tag = 571
        TextBoxPrinterFormat_startCharacter.Tag = 572
        LabelStartCharacter.Tag = 573
        TextBoxPrinterFormat_separatorCharacter.Tag = 574
        LabelSeparatorBetweenFields.Tag = 575
        chkPrinterFormat_separator.Tag = 576
        chkPrinterFormat_startCharacter.Tag = 577
        chkPrinterFormat_tearOffLine.Tag = 578
        chkPrinterFormat_space.Tag = 597

        GroupBoxPrinterTearOffLine.Tag = 580
        ComboBoxPrinterFormat_tearOffLine.Tag = 581
        chkPrinterFormat_autoTearOff.Tag = 583
        GroupBoxTagNumberExample.Tag = 585
        UcComboText1.Tag = 700 : UcComboText1.LabelCaption.Tag = 700
        UcComboText2.Tag = 701 : UcComboText2.LabelCaption.Tag = 701
        UcComboText3.Tag = 702 : UcComboText3.LabelCaption.Tag = 702
        UcComboText4.Tag = 703 : UcComboText4.LabelCaption.Tag = 703
        UcComboText5.Tag = 704 : UcComboText5.LabelCaption.Tag = 704
        UcComboText6.Tag = 705 : UcComboText6.LabelCaption.Tag = 705
        UcComboText7.Tag = 706 : UcComboText7.LabelCaption.Tag = 706
        UcComboText8.Tag = 707 : UcComboText8.LabelCaption.Tag = 707
        UcComboText9.Tag = 708 : UcComboText9.LabelCaption.Tag = 708

        UcComboText10.Tag = 709 : UcComboText10.LabelCaption.Tag = 709
        UcComboText11.Tag = 710 : UcComboText11.LabelCaption.Tag = 710

        LabelHeadQuickMenu.Tag = 720
        LabelQuickMenuCustomCaption.Tag = 721

        GroupBoxWlanModuleInfo.Tag = 800

        GroupBoxCustomFormatExample.Tag = 900

        'output format
        GroupBoxOutputFormatSettings.Tag = 910

        GroupBoxCustomFormatData.Tag = 920
        CheckBoxCustomFormatCommandPrompt.Tag = 921

        GroupBoxCustomFormatInitialCharacter.Tag = 922
        ComboBoxCustomFormatInitialCharacter.Tag = 923

        GroupBoxCustomFormatTagType.Tag = 924
        rbCustomFormatTagTypeNone.Tag = 925
        rbCustomFormatTagTypeAllflex.Tag = 926
        rbCustomFormatTagTypeTiris.Tag = 927

        CheckBoxCustomFormatAnimalFlag.Tag = 928
        CheckBoxCustomFormatReservedField.Tag = 929
        CheckBoxCustomFormatRetaggingCounter.Tag = 930
        CheckBoxCustomFormatUserCode.Tag = 931
        CheckBoxCustomFormatDataBlockFlag.Tag = 932

        GroupBoxCustomFormatCountryCodeFormat.Tag = 933
        rbCustomFormatCountryCodeNone.Tag = 934
        rbCustomFormatCountryCodeNumeric.Tag = 935
        rbCustomFormatCountryCodeAlfaNumeric.Tag = 936

        CheckBoxCustomFormatDate.Tag = 937
        CheckBoxCustomFormatTime.Tag = 938

        GroupBoxCustomFormatOptions.Tag = 940

        GroupBoxCustomFormatIdCode.Tag = 941
        rbCustomFormatICodeFormatted.Tag = 942
        rbCustomFormatICodeUnformatted.Tag = 943

        GroupBoxCustomFormatNumberFormat.Tag = 944
        rbCustomFormatNumberFormatDecimal.Tag = 945
        rbCustomFormatNumberFormatHex.Tag = 946

        CheckBoxCustomFormatLeadingZeros.Tag = 947

        GroupBoxCustomFormatFieldDelimiter.Tag = 948
        ComboBoxCustomFormatFieldDelimiter.Tag = 949

        GroupBoxIso24631Start.Tag = 960
        ComboBoxIso24631Start.Tag = 961

        LabelNoSettings.Tag = 970
        LabelSettingNotAvailable.Tag = 971

    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first and wires printerFormatChanged_handler to the change
    ''' event of each leaf CheckBox, RadioButton, ComboBox or TextBox. Controls that have children
    ''' are only recursed into and get no handler themselves. AddHandler does not remove earlier
    ''' subscriptions, so calling this twice on the same container makes the handler fire twice per
    ''' change.
    ''' </summary>
    Private Sub setPrinterFormatControlHandlers(ByVal controlContainer As Control)
        If controlContainer.HasChildren Then
            For Each _control As Control In controlContainer.Controls
                If _control.HasChildren Then
                    setPrinterFormatControlHandlers(_control)
                Else
                    ' Select Case True runs only the first matching TypeOf branch. Control types
                    ' other than these four are ignored.
                    Select Case True
                        Case TypeOf _control Is CheckBox
                            AddHandler CType(_control, CheckBox).CheckedChanged, AddressOf printerFormatChanged_handler
                        Case TypeOf _control Is RadioButton
                            AddHandler CType(_control, RadioButton).CheckedChanged, AddressOf printerFormatChanged_handler
                        Case TypeOf _control Is ComboBox
                            AddHandler CType(_control, ComboBox).SelectedIndexChanged, AddressOf printerFormatChanged_handler
                        Case TypeOf _control Is TextBox
                            AddHandler CType(_control, TextBox).TextChanged, AddressOf printerFormatChanged_handler
                    End Select
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Refreshes enabled states after every transfer. Upload needs both a live connection and a
    ''' successful last read, because bSettingsAvailable is set from readAllSettingsFromReader in
    ''' readSettingsFromReader.
    ''' </summary>
    Public Sub updateGUI()

        Dim bIsConnected As Boolean = myConnection.Connected

        ButtonFileMenu.Enabled = bIsConnected

        ButtonSnycReaderClock.Enabled = bIsConnected
        ButtonDownload.Enabled = bIsConnected
        ButtonUpload.Enabled = bIsConnected And bSettingsAvailable


        updateControls()

        ' The country-code format combo is usable only when country code printing is ticked and
        ' the reader version reports alphanumeric support. Both operands are always evaluated,
        ' since And does not short-circuit.
        ComboBoxPrinterFormat_ccFormat.Enabled = _
            (chkPrinterFormat_countryCode.Checked And myReaderVersion.Supports_print_cc_alphanumeric)

    End Sub
    Private Sub selectTabPageReaderSettings(ByVal tPage As TabPage)
        CGuiHelper.selectTabPageInTabControl(tPage)
    End Sub
    Private Sub ListBoxReaderSettings_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxReaderSettings.GotFocus
        ' Text is dimmed to foreColor_listBoxInactive while the list lacks focus and restored to
        ' the system color on focus.
        ListBoxReaderSettings.ForeColor = SystemColors.WindowText
    End Sub
    Private Sub ListBoxReaderSettings_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxReaderSettings.LostFocus
        ListBoxReaderSettings.ForeColor = foreColor_listBoxInactive
    End Sub
    Private Sub ListBoxReaderSettings_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxReaderSettings.MouseLeave
        ListBoxMouseLeave(ListBoxReaderSettings)
    End Sub
    Private Sub ListBoxReaderSettings_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxReaderSettings.MouseMove
        ListBoxMouseMove(ListBoxReaderSettings, e)
    End Sub
    Private Sub ListBoxReaderSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxReaderSettings.SelectedIndexChanged
        ' Only items that are TabPage objects switch the page, so other item types are ignored.
        ' Focus goes back to the list afterwards, so keyboard navigation through it keeps working.
        If TypeOf ListBoxReaderSettings.SelectedItem Is TabPage Then
            Cursor.Current = Cursors.WaitCursor
            selectTabPageReaderSettings(CType(ListBoxReaderSettings.SelectedItem, TabPage))
            ListBoxReaderSettings.Select()
            Cursor.Current = Cursors.Default
        End If
    End Sub
    Private Sub SnycReaderClock()

        ' The list of steps disables Panel1 and shows progress during the blocking clock command.
        ' The panel is re-enabled before the result is checked, so the UI recovers on failure too.
        transmission_start_stop_readersettings(True)
        Panel1.Enabled = False
        myStatusBar.show_Progressbar(True)
        myStatusBar.setText_Status(_SID(SID.STATUS_setting_reader_clock))

        Dim cmdRes As Integer = cmd_set_apr_clock()

        Panel1.Enabled = True
        myStatusBar.hide_Progressbar()
        transmission_start_stop_readersettings(False)

        ' A negative result from cmd_set_apr_clock is an error code and is passed to the error
        ' box. Zero or positive means success.
        If cmdRes < 0 Then
            CGuiHelper.MsgBoxError(SID.ERROR_failed_to_set_reader_clock, cmdRes) : Exit Sub
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
            myStatusBar.setText_Status(_SID(SID.INFO_reader_clock_synchronized_successfully))
        End If

    End Sub
    Private Sub ButtonSnycReaderClock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSnycReaderClock.Click
        SnycReaderClock()
    End Sub
    Private Sub transmission_start_stop_readersettings(ByVal start As Boolean)
        ' Only the stop call (start = False) does anything: it refreshes the GUI. Calls with True
        ' have no effect.
        If Not start Then
            updateGUI()
        End If
    End Sub
    Private Sub handle_ShowInfo(ByVal sender As ucParComboBox2, ByVal show As Boolean)
        ' Shows the sender's InfoText 25,20 pixels from the control's top-left for up to 20000 ms.
        ' Hiding turns the whole ToolTip inactive rather than hiding a single tip.
        With ToolTipShowInfo
            If show Then
                .Active = True
                .Show(sender.InfoText, sender, 25, 20, 20000)
            Else
                .Active = False
            End If
        End With
    End Sub
    Private Sub enableMe(ByVal enable As Boolean)
        ToolStripReaderSettings.Enabled = enable
        TabControlReaderSettings.Enabled = enable
    End Sub
    Private Sub markParametersChanged()

    End Sub
    ''' <summary>
    ''' Copies current control values into their parameters: ucParComboBox2 and ucComboText entries
    ''' of availableControls, then the output format controls. Upload and save call this first so
    ''' the settings object holds what the user sees.
    ''' </summary>
    Private Sub updateParameterValues()

        For Each _ctrl As Control In availableControls
            Select Case True
                Case TypeOf _ctrl Is ucParComboBox2
                    CType(_ctrl, ucParComboBox2).updateParameterValue()
                Case TypeOf _ctrl Is ucComboText
                    CType(_ctrl, ucComboText).updateParameterValue()
            End Select
        Next

        outputFormatControlsToValues()
    End Sub
    Private Sub uploadChangedSettingsToReader()

        ' The order matters: mark changes, copy control values into parameters, then send only the
        ' changed settings. Afterwards the switch-off time is read back and the changed markers
        ' refreshed.
        enableMe(False)

        transmission_start_stop_readersettings(True)
        myStatusBar.show_Progressbar(True)
        myForm1.txRx_show_start(_SID(SID.STATUS_writing_configuration_to_device))

        markParametersChanged()
        updateParameterValues()

        Dim bCmdRes As Boolean = myReaderSettings.setChangedReaderSettings(True)
        get_reader_switch_off_time()

        myStatusBar.setText_Status(If(bCmdRes, SID.INFO_device_configuration_set_successfully, _
                                      SID.ERROR_device_configuration_not_set))
        myStatusBar.hide_Progressbar()
        transmission_start_stop_readersettings(False)
        update_controls_changed()

        enableMe(True)

        If Not bCmdRes Then
            CGuiHelper.MsgBoxError(SID.ERROR_failed_to_set_device_configuration, 0)
        End If

    End Sub
    ''' <summary>
    ''' Sends every setting with setAllReaderSettings. Unlike the changed-only path, it does not
    ''' call updateParameterValues first, so it sends the values the parameter objects already hold.
    ''' </summary>
    Private Sub uploadAllSettingsToReader()

        enableMe(False)

        transmission_start_stop_readersettings(True)
        myStatusBar.show_Progressbar(True)
        myForm1.txRx_show_start(_SID(SID.STATUS_writing_configuration_to_device))

        Dim bCmdRes As Boolean = myReaderSettings.setAllReaderSettings(True)

        myStatusBar.setText_Status(If(bCmdRes, SID.INFO_device_configuration_set_successfully, _
                                      SID.ERROR_device_configuration_not_set))
        myStatusBar.hide_Progressbar()
        transmission_start_stop_readersettings(False)

        enableMe(True)

        If Not bCmdRes Then
            CGuiHelper.MsgBoxError(SID.ERROR_failed_to_set_device_configuration, 0)
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when requestAllReaderSettings reports success. bCmdRes starts as False
    ''' (Nothing for Boolean), so an exception is shown and the read counts as failed. The controls
    ''' are refilled from the settings object even after a failure.
    ''' </summary>
    Private Function readAllSettingsFromReader() As Boolean

        'disable device settings
        ToolStripReaderSettings.Enabled = False
        TabControlReaderSettings.Enabled = False

        'get all settings from reader
        transmission_start_stop_readersettings(True)
        myStatusBar.show_Progressbar(True)

        Dim bCmdRes As Boolean = Nothing
        Try
            bCmdRes = myReaderSettings.requestAllReaderSettings(True)
        Catch ex As Exception
            CGuiHelper.MsgBoxError(ex.Message, 0)
        End Try

        ' Fill order: rebuild the controls, map items onto the tab control, then the printer
        ' format, headers and example line, then the output format. After that come the custom
        ' controls of availableControls and finally the read-only WLAN and Bluetooth text fields.
        initControls()

        myReaderSettings.ItemsToControls(myFormReaderSettings.TabControlReaderSettings)

        printerFormatValuesToControls()
        printerHeaderValuesToControls()
        printerShowExampleLine()

        showOutputFormatSettings()

        For Each _ctrl As Control In availableControls
            Select Case True
                Case TypeOf _ctrl Is ucParComboBox2
                    CType(_ctrl, ucParComboBox2).updateControlValue()
                Case TypeOf _ctrl Is ucComboText
                    CType(_ctrl, ucComboText).updateControlValue()
            End Select
        Next


        textValuesToControls()

        myStatusBar.setText_Status(If(bCmdRes, SID.INFO_device_configuration_read_successfully, _
                                      SID.ERROR_failed_to_read_device_configuration))
        myStatusBar.hide_Progressbar()
        transmission_start_stop_readersettings(False)

        'enable device settings
        ToolStripReaderSettings.Enabled = True
        TabControlReaderSettings.Enabled = True

        ' The firmware button is refreshed after every read, whether it succeeded or not.
        showButtonFirmwareUpdate()

        If Not bCmdRes Then
            CGuiHelper.MsgBoxError(SID.ERROR_failed_to_read_device_configuration, 0)
        End If

        Return bCmdRes
    End Function
    ''' <summary>
    ''' Enables each update menu item only when at least one update file of that kind is counted.
    ''' The button is visible when any kind exists. For example, counts 1, 0, 0 enable only the
    ''' reader item and show the button. The counters start at zero, so any count left unset leaves
    ''' its item disabled.
    ''' </summary>
    Private Sub showButtonFirmwareUpdate()


        Dim readerCount As Integer = 0
        Dim bluetoothCount As Integer = 0
        Dim wlanCount As Integer = 0

        CUpdateFile.countUpdateFiles(readerCount, bluetoothCount, wlanCount)

        menuItemUpdateReader.Enabled = (readerCount > 0)
        menuItemUpdateBluetooth.Enabled = (bluetoothCount > 0)
        menuItemUpdateWlan.Enabled = (wlanCount > 0)

        ButtonFirmwareUpdate.Visible = (readerCount + bluetoothCount + wlanCount > 0)

    End Sub
    ''' <summary>
    ''' Copies the module version and address strings from the settings object into read-only text
    ''' boxes. Only the read path calls this.
    ''' </summary>
    Private Sub textValuesToControls()
        TextBoxWlanModuleVersion.Text = myReaderSettings.WlanVersion
        TextBoxWlanMacAddress.Text = myReaderSettings.WlanMAcAddress

        TextBoxBluetoothVersion.Text = myReaderSettings.BluetoothVersion
        TextBoxBluetoothAddress.Text = myReaderSettings.BluetoothAddress
    End Sub
    ''' <summary>
    ''' Only direct children of PanelQuickMenuConfig are visited, so a ucComboText nested inside
    ''' another container is not initialised here.
    ''' </summary>
    Sub initQuickMenuControls()
        For Each ctrl As Control In PanelQuickMenuConfig.Controls
            If TypeOf ctrl Is ucComboText Then
                initQuickMenuComboText(CType(ctrl, ucComboText))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sends XEQMENU first. The quick-menu settings are sent only if the reader answers RESULT_OK,
    ''' and either failure returns False straight away.
    ''' </summary>
    Private Function _quickMenu_upload() As Boolean
        ' send command XEQMENU 
        If sendCommand("XEQMENU") <> enumCommandResult.RESULT_OK Then
            Return False
        End If

        If Not myReaderSettings.sendQmenuSettings(True) Then
            Return False
        End If

        Return True
    End Function
    Private Function QuickMenu_upload() As enumCommandResult

        ' Saves the panel's enabled state and the progress bar visibility so they can be restored
        ' exactly. The boolean result is mapped to 0 or -1 and then to RESULT_OK or RESULT_ERROR.
        Dim bEnabled As Boolean = set_control_enable(PanelGetSetQuickMenu, False)
        Dim bProgressBarVisible As Boolean = myStatusBar.ProgressbarVisible
        myForm1.txRx_show_start(_SID(SID.STATUS_writing_configuration_to_device))

        Dim iCmdRes As Integer = If(_quickMenu_upload(), 0, -1)

        Dim cap As SID = SID.INFO_device_configuration_set_successfully
        If iCmdRes < 0 Then
            cap = SID.ERROR_failed_to_set_device_configuration
        End If

        myStatusBar.setText_Status(cap)
        set_control_enable(PanelGetSetQuickMenu, bEnabled)
        myStatusBar.ProgressbarVisible = bProgressBarVisible
        Return If(iCmdRes < 0, enumCommandResult.RESULT_ERROR, enumCommandResult.RESULT_OK)
    End Function

    Private Sub LabelTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelTitle.Click
        ' The menu id stored in m_id is cast to MenuID and the menu opens at the mouse position.
        CXMenu.ShowAtMousePos(CType(m_id, MenuID), Me)
    End Sub
    Private Sub LabelTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelTitle.MouseEnter
        ' A ToolStripLabel is not a Control and has no cursor of its own, so the hand cursor is
        ' set on the owning ToolStrip and reset on leave.
        CType(sender, ToolStripLabel).Owner.Cursor = Cursors.Hand
    End Sub
    Private Sub LabelTitle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelTitle.MouseLeave
        CType(sender, ToolStripLabel).Owner.Cursor = Cursors.Default
    End Sub
    Private Sub ButtonGetConfigQuickMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetConfigQuickMenu.Click
    End Sub
    Private Sub ButtonSetConfigQuickMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetConfigQuickMenu.Click

        QuickMenu_upload()


    End Sub
    ''' <summary>
    ''' Does nothing when the reader is not connected or the firmware update form exists. The
    ''' not-available label shows a temporary caption during the read and gets its own text back
    ''' afterwards.
    ''' </summary>
    Private Sub readSettingsFromReader()

        If Not myConnection.Connected Then
            Exit Sub
        End If

        If myFormFirmwareUpdate IsNot Nothing Then
            Exit Sub
        End If


        Dim captionbackup As String = LabelDeviceSettingsNotAvailable.Text
        hide_settings_view(getCaption("6.51.0"))

        ' This result is what later gates the Upload button in updateGUI.
        bSettingsAvailable = readAllSettingsFromReader()

        LabelDeviceSettingsNotAvailable.Text = captionbackup
        check_settings_view()

        enable_settings_view()


    End Sub
    Private Sub ButtonDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDownload.Click
        readSettingsFromReader()
    End Sub
    Private Sub MenuItemLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoad.Click
        ReaderSettingsLoad()
    End Sub
    Private Sub MenuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSave.Click
        ReaderSettingsSave()
    End Sub
    ''' <summary>
    ''' The example line is redrawn even when the file dialog is cancelled.
    ''' </summary>
    Private Sub ReaderSettingsLoad()
        LoadFromFile()
        printerShowExampleLine()
    End Sub
    Private Sub ReaderSettingsSave()
        SaveToFile()
    End Sub
    ''' <summary>
    ''' Remembers the chosen folder for the next dialog, loads the file into the settings object and
    ''' rebuilds the controls. It does not run the availableControls refresh or textValuesToControls
    ''' that the reader path uses.
    ''' </summary>
    Private Sub LoadFromFile()

        Dim ofd As New OpenFileDialog

        With ofd
            .Filter = getFileFilter_reader_settings()
            .Title = _SID(SID.DIALOG_TITLE_load_readers_settings)
            .InitialDirectory = myPath.Path_configuration
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                myPath.Path_configuration = IO.Path.GetDirectoryName(.FileName)

                myReaderSettings.loadFromFile(.FileName)

                initControls()

                myReaderSettings.ItemsToControls(myFormReaderSettings.TabControlReaderSettings)
                printerFormatValuesToControls()
                printerHeaderValuesToControls()

                showOutputFormatSettings()

            End If
        End With

    End Sub


    Private Sub SaveToFile()

        Dim sfd As New SaveFileDialog

        With sfd
            .Filter = getFileFilter_reader_settings()
            .Title = _SID(SID.DIALOG_TITLE_save_readers_settings)
            ' The default extension is added when the user types a name without one. The suggested
            ' name comes from myPath based on the reader version.
            .DefaultExt = "alSettings"
            .InitialDirectory = myPath.Path_configuration
            .FileName = myPath.getNewFileName_readerSettings(myReaderVersion)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                myPath.Path_configuration = IO.Path.GetDirectoryName(.FileName)

                Try

                    ' Control values are copied into the parameters inside the Try, so an error in
                    ' that step or in writing the file ends in the same message box.
                    updateParameterValues()

                    myReaderSettings.saveToFile(.FileName)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                End Try
            End If
        End With

    End Sub
    ''' <summary>
    ''' Links each parameter to the control whose Key matches, in both directions. The cast cannot
    ''' fail, because searchControlFromKey returns only controls that implement IParameterControl.
    ''' Parameters with no matching control keep their current Control reference.
    ''' </summary>
    Private Sub assignControlsToParameters()

        For Each _Parameter As CParameter In myReaderSettings.Items
            Dim _control As Control = searchControlFromKey(_Parameter.Key)
            If _control IsNot Nothing Then
                _Parameter.Control = _control
                CType(_Parameter.Control, IParameterControl).Parameter = _Parameter
            End If
        Next
    End Sub

    ''' <summary>
    ''' Depth-first search that checks each control before its children. The first match in Controls
    ''' order wins, so with duplicate keys the earlier control is used. A control that implements
    ''' the interface but does not match is still searched inside.
    ''' </summary>
    Private Function searchControlFromKeyInContainer(ByVal container As Control, ByVal key As String) As Control
        For Each ctrl As Control In container.Controls
            If GetType(IParameterControl).IsAssignableFrom(ctrl.GetType) Then
                If CType(ctrl, IParameterControl).Key = key Then
                    Return ctrl
                End If
            End If
            If ctrl.HasChildren Then
                Dim c As Control = searchControlFromKeyInContainer(ctrl, key)
                If c IsNot Nothing Then
                    Return c
                End If
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Searches the tab pages in tab order and returns Nothing when no page holds the key.
    ''' </summary>
    Private Function searchControlFromKey(ByVal key As String) As Control

        Dim _control As Control = Nothing
        For Each _Page As TabPage In myFormReaderSettings.TabControlReaderSettings.TabPages
            _control = searchControlFromKeyInContainer(_Page, key)
            If _control IsNot Nothing Then
                Return _control
            End If
        Next

        Return _control

    End Function

    Private Sub setParameterFromComboBoxValue(ByVal cb As ComboBox, ByVal paramterKey As String)
        Dim _param As CParameter = myReaderSettings.FindParameterFromKey(paramterKey)
        If _param IsNot Nothing Then
            ' Writes the parameter only when SelectedValue is numeric. A missing parameter, no
            ' selection or a non-numeric value leaves it unchanged.
            If IsNumeric(cb.SelectedValue) Then
                _param.Value = cb.SelectedValue.ToString
            End If
        End If
    End Sub
    Private Sub setParameterFromTextBoxChrValue(ByVal tb As TextBox, ByVal paramterKey As String)
        Dim _param As CParameter = myReaderSettings.FindParameterFromKey(paramterKey)
        If _param IsNot Nothing Then
            Dim val As Integer = 0
            ' Stores the character code of the first character, for example "*" becomes "42". An
            ' empty box stores "0".
            If tb.TextLength > 0 Then
                val = Asc(tb.Text.Substring(0))
            End If
            _param.Value = CStr(val)
        End If
    End Sub

    Private Sub setComboBoxFromParameterValue(ByVal cb As ComboBox, ByVal paramterKey As String)
        Dim _param As CParameter = myReaderSettings.FindParameterFromKey(paramterKey)
        If _param IsNot Nothing Then
            Dim val As Integer = 0
            ' Empty parameter text selects value 0. Non-numeric text makes CInt throw.
            If _param.Value.Length > 0 Then
                val = CInt(_param.Value)
            End If
            cb.SelectedValue = val
        End If
    End Sub
    ''' <summary>
    ''' The inverse of setParameterFromTextBoxChrValue: "42" shows "*", and an empty value shows
    ''' Chr(0).
    ''' </summary>
    Private Sub setTextBoxChrFromParameterValue(ByVal tb As TextBox, ByVal paramterKey As String)
        Dim _param As CParameter = myReaderSettings.FindParameterFromKey(paramterKey)
        If _param IsNot Nothing Then
            Dim val As Integer = 0
            If _param.Value.Length > 0 Then
                val = CInt(_param.Value)
            End If
            tb.Text = Chr(val)
        End If
    End Sub

    ''' <summary>
    ''' Returns flags with value 0 when the parameter is missing, empty or non-numeric. For example,
    ''' "67" gives 67. A numeric value outside the UInteger range makes CUInt throw.
    ''' </summary>
    Private Function getPrinterformatFlags() As CFlags

        Dim result As New CFlags(0UI)

        Dim _param As CParameter = myReaderSettings.FindParameterFromKey("PrinterFormatFlags")
        If _param Is Nothing Then
            Return result
        End If

        If _param.Value.Length > 0 Then
            If IsNumeric(_param.Value) Then
                result.Value = CUInt(_param.Value)
            End If
        End If
        Return result

    End Function
    ''' <summary>
    ''' Starts from the stored flag value and updates one mask per control. Masks not listed here
    ''' (such as 8192, 16384, 32768 or any above 65536) are never passed to setClrBitMask. Mask
    ''' 65536 follows the country-code combo and is tied to index 1. The other four printer
    ''' parameters are written even if the flag parameter is missing.
    ''' </summary>
    Private Sub printerFormatControlsToValues()

        Dim _param As CParameter = myReaderSettings.FindParameterFromKey("PrinterFormatFlags")
        If _param IsNot Nothing Then
            Dim _flags As CFlags = getPrinterformatFlags()
            _flags.setClrBitMask(1UI, chkPrinterFormat_tagCounter.Checked)
            _flags.setClrBitMask(2UI, rbPrinterTagnumerHEX.Checked)
            _flags.setClrBitMask(4UI, chkPrinterFormat_countryCode.Checked)
            _flags.setClrBitMask(8UI, chkPrinterFormat_animalFlag.Checked)
            _flags.setClrBitMask(16UI, chkPrinterFormat_tagType.Checked)
            _flags.setClrBitMask(32UI, chkPrinterFormat_Time.Checked)
            _flags.setClrBitMask(64UI, chkPrinterFormat_date.Checked)
            _flags.setClrBitMask(2048UI, chkPrinterFormat_startCharacter.Checked)
            _flags.setClrBitMask(1024UI, chkPrinterFormat_separator.Checked)
            _flags.setClrBitMask(128UI, chkPrinterFormat_space.Checked)
            _flags.setClrBitMask(256UI, chkPrinterFormat_indentation.Checked)
            _flags.setClrBitMask(512UI, chkPrinterFormat_autoTearOff.Checked)
            _flags.setClrBitMask(4096UI, chkPrinterFormat_tearOffLine.Checked)
            _flags.setClrBitMask(65536UI, ComboBoxPrinterFormat_ccFormat.SelectedIndex = 1)

            _param.Value = CStr(_flags.Value)
        End If

        ' Font size and tear-off line are stored as the combos' numeric values. The start and
        ' separator characters are stored as character codes.
        setParameterFromComboBoxValue(ComboBoxPrinterFormat_fontSize, "PrinterFontSize")
        setParameterFromTextBoxChrValue(TextBoxPrinterFormat_startCharacter, "PrinterLineStartCharacter")
        setParameterFromTextBoxChrValue(TextBoxPrinterFormat_separatorCharacter, "PrinterSeparatorCharacter")
        setParameterFromComboBoxValue(ComboBoxPrinterFormat_tearOffLine, "PrinterTearOffLine")

    End Sub
#End Region

End Class
