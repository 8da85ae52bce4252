' Shows the reader's settings as category pages, fills each page with parameter controls built
' from myReaderSettings, and keeps them in step with the messages the form receives. Broadcasts
' reach broadcaster_BroadcastReceived and are acted on only when their parameter equals this
' form's id or is zero. Load hides the tab headers, fills the category list box with the TabPage
' objects of categories that have available parameters, then wires the handlers and pushes each
' parameter's value into its control. initControls rebuilds the panels and availableControls with
' bUpdating held at True, and update_controls_changed later walks availableControls to refresh
' highlighting.
Partial Public Class FormReaderSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds every control created by add_ucParComboBox2 plus the eleven quick-menu text controls;
    ''' initControls clears and refills it together with the panels so entries never pile up.
    ''' </summary>
    Private availableControls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' Background colour shared by the category list box and every tab page, so the list and the
    ''' shown page look continuous.
    ''' </summary>
    Private backColor_readerSettings As Color = SystemColors.Control
    Private foreColor_listBoxInactive As Color = SystemColors.GrayText

    ''' <summary>
    ''' Declared WithEvents on the shared broadcaster instance so the Handles clause below receives
    ''' its messages.
    ''' </summary>
    Private WithEvents broadcaster As CBroadCaster = myBroadCaster

    ''' <summary>
    ''' Kept so other code can reach specific controls; each stays Nothing when add_ucParComboBox2
    ''' skips its parameter, so check for Nothing before use.
    ''' </summary>
    Private WithEvents controlOutputFormat As ucParComboBox2
    Private WithEvents controlBluetoothProfile As ucParComboBox2
    Private WithEvents controlThermoChipEnable As ucParComboBox2
    Private WithEvents controlThermoChipUnit As ucParComboBox2
    Private WithEvents controlThermoChipOutputFormat As ucParComboBox2


    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before tags and the
    ''' context-menu translation handlers are attached; id tags this form in broadcasts.
    ''' </summary>
    Public Sub New(ByVal id As Integer)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_id = id
        setMyTags()
        addTranslationMouseHandlers_toolStrip(ContextMenuUpdate)
    End Sub
    ''' <summary>
    ''' Zero works as an address for all forms: with m_id 3, parameters 3 and 0 pass and 5 is
    ''' ignored.
    ''' </summary>
    Private Function isMsgForMe(ByVal iParameter As Integer) As Boolean
        Return iParameter = m_id Or iParameter = 0
    End Function

    Private Sub broadcaster_BroadcastReceived(ByVal messageId As CBroadCaster.BroadcastMessageId, ByVal iParameter As Integer) Handles broadcaster.BroadcastReceived

        ' Every case accepts zero as well as this form's id, except CMD_ACTIVATE, which needs the
        ' exact id so a broadcast to all forms never activates them all.
        Select Case messageId
            Case CBroadCaster.BroadcastMessageId.CMD_ACTIVATE
                If iParameter = m_id Then
                    handle_window_activated()
                End If
            Case CBroadCaster.BroadcastMessageId.CMD_UPDATE_GUI
                If iParameter = m_id Or iParameter = 0 Then
                    Me.updateGUI()
                End If
            Case CBroadCaster.BroadcastMessageId.CMD_DISABLE_GUI
                If isMsgForMe(iParameter) Then
                    ' Disabling the panel also disables every control inside it, so one flag
                    ' freezes the whole settings area.
                    Me.Panel1.Enabled = False
                End If
            Case CBroadCaster.BroadcastMessageId.CMD_ENABLE_GUI
                If isMsgForMe(iParameter) Then
                    Me.Panel1.Enabled = True
                End If
            ' Gaining and losing the connection share one handler.
            Case CBroadCaster.BroadcastMessageId.MSG_CONNECTION_MADE, CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST
                If isMsgForMe(iParameter) Then
                    handle_connectionChanged()
                End If
            Case CBroadCaster.BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED
                If isMsgForMe(iParameter) Then
                    handle_readerSettingsConfigChanged()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Announces this form's id whenever it comes to the front, then gives the category list the
    ''' keyboard focus.
    ''' </summary>
    Private Sub Form_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        broadcaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_FORM_ACTIVATED, m_id)
        Me.ListBoxReaderSettings.Select()
    End Sub

    ''' <summary>
    ''' Linear search over all parameters returning the translated caption of the first key match,
    ''' or an empty string when nothing matches.
    ''' </summary>
    Private Function get_parameterCaptionFromKey(ByVal key As String) As String
        Dim parameter As CParameter

        For Each parameter In myReaderSettings.Items
            If parameter.Key = key Then
                Return _SID(parameter.captionID)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Creates one combo control for a parameter key, or returns Nothing without touching the panel
    ''' when the key is unknown or the parameter is not available on this reader.
    ''' </summary>
    Private Function add_ucParComboBox2(ByVal key As String, ByVal panel As Panel) As ucParComboBox2
        Dim p As CParameter = myReaderSettings.FindParameterFromKey(key)
        If p Is Nothing Then
            Return Nothing
        End If

        If p.Available = False Then
            Return Nothing
        End If

        Dim uc As New ucParComboBox2(key, p.captionKey)

        ' DataSource and IsNum are set before updateControlValue so the current value is shown
        ' against the right list and numeric mode.
        uc.DataSource = p.ListItems
        panel.Controls.Add(uc)
        uc.HighLight = False
        uc.IsNum = p.IsNum
        uc.Margin = New Padding(3, 3, 3, 3)
        uc.updateControlValue()
        availableControls.Add(uc)
        ' The "k" prefix plus caption key forms the translation tag; the group box gets the same
        ' tag so hovering over the frame or the combo reports the same key.
        uc.Tag = "k" + p.captionKey
        uc.GroupBox1.Tag = uc.Tag
        addControlHandler(uc)
        Return uc
    End Function

    ''' <summary>
    ''' Tags an existing designer control instead of creating one; unknown or unavailable parameters
    ''' leave it untagged and without handlers.
    ''' </summary>
    Private Sub register_ucComboText(ByVal uc As ucComboText, ByVal key As String)
        Dim p As CParameter = myReaderSettings.FindParameterFromKey(key)
        If p Is Nothing Then
            Exit Sub
        End If
        If p.Available = False Then
            Exit Sub
        End If

        uc.Tag = "k" & p.captionKey
        uc.LabelCaption.Tag = uc.Tag
        addControlHandler(uc)
    End Sub

    ''' <summary>
    ''' Hands a parameter control's info text to handle_ShowInfo and, while the translation tool is
    ''' active, reports its caption key under the mouse.
    ''' </summary>
    Private Sub addControlHandler(ByVal control As Control)
        ' Only ucParComboBox2 raises ShowInfo here; other controls get the translation mouse
        ' handlers alone.
        If TypeOf control Is ucParComboBox2 Then
            AddHandler CType(control, ucParComboBox2).ShowInfo, AddressOf handle_ShowInfo
        End If
        If translationToolActive Then
            addTranslationMouseHandlers(control)
        End If
    End Sub

    ''' <summary>
    ''' Clears the panel so a repeated call rebuilds it instead of appending, fills the parent, and
    ''' pads 5 pixels left and 10 on top.
    ''' </summary>
    Private Sub initPanel(ByVal p As Panel)

        p.Dock = DockStyle.Fill
        With p
            .Controls.Clear()
            .Padding = New Padding(5, 10, 0, 0)
        End With

    End Sub

    Private Sub initControls()
        ' The earlier value is restored at the end rather than reset to False, so a caller that
        ' was already updating keeps its flag.
        Dim old = bUpdating

        bUpdating = True
        ' Cleared together with the panels below so the list never keeps references to removed
        ' controls.
        availableControls.Clear()

        'MAIN-AREA
        initPanel(Me.FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("ReadMode", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("SingleReadTime", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("ContinuousReadTime", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("DoubleReads", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("TransponderTypes", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("WirelessSync", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("OnlineMode", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("SendCondition", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("NoneStorageMode", FlowLayoutPanelReaderSettings)


        add_ucParComboBox2("VibMotor", FlowLayoutPanelReaderSettings)
        add_ucParComboBox2("AudioVolume", FlowLayoutPanelReaderSettings)
        ' References are kept for the thermo-chip parameters; they stay Nothing when those
        ' parameters are absent.
        controlThermoChipEnable = add_ucParComboBox2("ThermoChipEnable", FlowLayoutPanelReaderSettings)
        controlThermoChipUnit = add_ucParComboBox2("ThermoChipUnit", FlowLayoutPanelReaderSettings)

        'DISPLAY
        initPanel(FlowLayoutPanelDisplay)
        add_ucParComboBox2("SwitchOffTime", FlowLayoutPanelDisplay)
        add_ucParComboBox2("ShowTagTime", FlowLayoutPanelDisplay)
        add_ucParComboBox2("EidDisplayFormat", FlowLayoutPanelDisplay)
        add_ucParComboBox2("DisplayVidBig", FlowLayoutPanelDisplay)
        add_ucParComboBox2("NoAnimalTagWarning", FlowLayoutPanelDisplay)

        add_ucParComboBox2("TimeFormat", FlowLayoutPanelDisplay)
        add_ucParComboBox2("DateFormat", FlowLayoutPanelDisplay)
        add_ucParComboBox2("DisplayColors", FlowLayoutPanelDisplay)
        add_ucParComboBox2("DisplayCodePage", FlowLayoutPanelDisplay)

        'INTERFACE
        initPanel(FlowLayoutPanelInterface)
        add_ucParComboBox2("RS232BaudRate", FlowLayoutPanelInterface)
        add_ucParComboBox2("EidDownloadFormat", FlowLayoutPanelInterface)


        'BLUETOOTH
        initPanel(Me.FlowLayoutPanelBluetooth)
        ' The info group box is added back right after the clear, so it comes first in the flow
        ' order, above the parameter controls.
        Me.FlowLayoutPanelBluetooth.Controls.Add(Me.GroupBoxBluetoothInfo)
        add_ucParComboBox2("BluetoothMode", FlowLayoutPanelBluetooth)
        controlBluetoothProfile = add_ucParComboBox2("BluetoothProfile", FlowLayoutPanelBluetooth)
        add_ucParComboBox2("BluetoothPasskey", FlowLayoutPanelBluetooth)
        add_ucParComboBox2("BluetoothPeerAddress", FlowLayoutPanelBluetooth)
        add_ucParComboBox2("BluetoothBaudrate", FlowLayoutPanelBluetooth)
        controlBtHidSuffix = add_ucParComboBox2("BtHidSuffix", FlowLayoutPanelBluetooth)

        initPanel(FlowLayoutPanelScale)
        add_ucParComboBox2("ScaleType", FlowLayoutPanelScale)
        add_ucParComboBox2("ScaleInterface", FlowLayoutPanelScale)
        add_ucParComboBox2("ScaleBaudrate", FlowLayoutPanelScale)

        initPanel(FlowLayoutPanelPrinter)
        add_ucParComboBox2("PrinterType", FlowLayoutPanelPrinter)
        add_ucParComboBox2("PrinterInterface", FlowLayoutPanelPrinter)
        add_ucParComboBox2("PrinterBaudrate", FlowLayoutPanelPrinter)
        add_ucParComboBox2("PrinterBluetoothAddress", FlowLayoutPanelPrinter)

        initPanel(FlowLayoutPanelWlan)
        ' Same as for Bluetooth: the module info box is re-added first so it leads the WLAN page.
        FlowLayoutPanelWlan.Controls.Add(Me.GroupBoxWlanModuleInfo)

        add_ucParComboBox2("WlanMode", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanProtocol", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanAuthentication", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanSSID", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanPassphrase", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanDhcpMode", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanHostIp", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanHostPort", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanLocalIp", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanLocalPort", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanGateway", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanNetmask", FlowLayoutPanelWlan)
        add_ucParComboBox2("WlanBaudrate", FlowLayoutPanelWlan)

        'init output format
        With Me.FlowLayoutPanelOutputFormat
            ' Set up inline rather than through initPanel because this panel docks to the top
            ' instead of filling its parent.
            .Dock = DockStyle.Top
            .Controls.Clear()
            .Padding = New Padding(5, 10, 0, 0)
        End With
        controlOutputFormat = add_ucParComboBox2("OutputFormat", FlowLayoutPanelOutputFormat)

        controlThermoChipOutputFormat = add_ucParComboBox2("ThermoChipOutputFormat", FlowLayoutPanelOutputFormat)


        'join data
        initPanel(FlowLayoutPanelJoinData)
        add_ucParComboBox2("JoinDataBarcodeOptions", FlowLayoutPanelJoinData)

        ' The quick-menu text controls come from the designer; they are listed here so the list is
        ' complete, although update_controls_changed skips them because they are not
        ' ucParComboBox2.
        availableControls.Add(UcComboText1)
        availableControls.Add(UcComboText2)
        availableControls.Add(UcComboText3)
        availableControls.Add(UcComboText4)
        availableControls.Add(UcComboText5)
        availableControls.Add(UcComboText6)
        availableControls.Add(UcComboText7)
        availableControls.Add(UcComboText8)
        availableControls.Add(UcComboText9)
        availableControls.Add(UcComboText10)
        availableControls.Add(UcComboText11)


        'printer format
        initComboBoxWithListFromParameter(ComboBoxPrinterFormat_fontSize, "PrinterFontSize")
        initComboBoxWithListFromParameter(ComboBoxPrinterFormat_tearOffLine, "PrinterTearOffLine")

        ' The three printer-format checkboxes are shown only for the reader family tested here.
        Me.chkPrinterFormat_separator.Visible = myReaderVersion.IsApr500Family()
        Me.chkPrinterFormat_startCharacter.Visible = myReaderVersion.IsApr500Family()
        Me.chkPrinterFormat_tearOffLine.Visible = myReaderVersion.IsApr500Family()

        bUpdating = old
    End Sub


    ''' <summary>
    ''' Refreshes the changed-value highlight of every ucParComboBox2 in availableControls; other
    ''' control types are passed over.
    ''' </summary>
    Private Sub update_controls_changed()

        For Each control In availableControls
            If TypeOf control Is ucParComboBox2 Then
                Dim uc As ucParComboBox2 = DirectCast(control, ucParComboBox2)
                uc.UpdateHighLight()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Gathers the WLAN address, version, show-all flag, category visibility and one line per WLAN
    ''' parameter (caption, availability, visibility, value) into a message box.
    ''' </summary>
    Private Sub todo_wlanAvailableTest()
        Dim sb As New System.Text.StringBuilder
        With sb
            sb.AppendLine("MACAdresse: " & myReaderSettings.WlanMAcAddress)
            sb.AppendLine("WLANVersion: " & myReaderSettings.WlanVersion)
            sb.AppendLine("ShowAll: " & myReaderSettings.ShowAllParametersInSettings)

            Dim cat = myReaderSettings.FindCategoryFromId(CCategory.RCAT.Wlan)
            sb.AppendLine("WLAN category: " & cat.ShowInSettings)
            For Each p In myReaderSettings.Items
                If p.Category = CCategory.RCAT.Wlan Then
                    sb.AppendLine(p.Caption & ": " & p.Available & ", " & p.ShowInSettings & ", " & p.Value)
                End If
            Next
        End With
        MsgBox(sb.ToString)
    End Sub

    ''' <summary>
    ''' Rebuilds the category list, whose items are the TabPage objects themselves, with
    ''' DisplayMember "Text" showing each page's text; a category is listed only when it has
    ''' available parameters.
    ''' </summary>
    Private Sub init_listBoxCategories(ByVal init As Boolean)
        Dim selectedItem As Object = Nothing
        With ListBoxReaderSettings
            selectedItem = Me.ListBoxReaderSettings.SelectedItem

            .BorderStyle = BorderStyle.Fixed3D
            .Items.Clear()

            'first, let all available tabpages collect in to the listbox
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.ReaderSettings) > 0 Then
                .Items.Add(TabPageReaderSettings)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Display) > 0 Then
                .Items.Add(Me.TabPageDisplay)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.OutputFormat) > 0 Then
                .Items.Add(TabPageReaderSettingsOutputFormat)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.catInterface) > 0 Then
                .Items.Add(Me.TabPageInterface)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Bluetooth) > 0 Then
                ' Bluetooth and WLAN also need their availability checks, except when init is
                ' True, as on first load, where the parameter count alone decides.
                If init OrElse is_bluetooth_available() Then
                    .Items.Add(TabPageBluetooth)
                End If
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Wlan) > 0 Then
                If init OrElse is_wlan_available() Then
                    .Items.Add(TabPageWlan)
                End If
            End If

            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Scale) > 0 Then
                .Items.Add(TabPageScale)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Printer) > 0 Then
                .Items.Add(TabPagePrinter)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.PrinterFormat) > 0 Then
                .Items.Add(Me.TabPageReaderSettingsPrinterFormat)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.PrinterHeaders) > 0 Then
                .Items.Add(Me.TabPageReaderSettingsPrinterHeaders)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.Qmenu) > 0 Then
                ' The quick-menu panel is configured on each rebuild, before its page is listed.
                configPanelQuickMenuConfig()
                .Items.Add(TabPageReaderQuickMenu)
            End If
            If myReaderSettings.countAvailableParametersInCategory(CCategory.RCAT.JoinData) > 0 Then
                .Items.Add(Me.TabPageJoinData)
            End If

            .DisplayMember = "Text"
            .BackColor = Me.backColor_readerSettings

            ' The old selection is kept by reference when its page is still listed; if the WLAN
            ' page was selected and WLAN is no longer available, it is gone and index 0 is
            ' selected instead; an empty list leaves nothing selected.
            If Not selectedItem Is Nothing Then
                If (.Items.Contains(selectedItem)) Then
                    .SelectedItem = selectedItem
                End If
            End If
            If .SelectedIndex < 0 AndAlso .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With

    End Sub

    ''' <summary>
    ''' Sets images and layout, assigns quick-menu keys, lists categories with init True, wires the
    ''' printer and quick-menu handlers, assigns controls to parameters and fills them.
    ''' </summary>
    Private Sub FormReaderSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        setCaptions()
        CGuiHelper.initLayout_ToolStrip(Me.ToolStripReaderSettings)
        Me.ToolStripReaderSettings.ImageList = myImageList48
        ButtonFileMenu.Image = image_menuFile_48
        MenuItemLoad.Image = image_menuItemLoad_48
        MenuItemSave.Image = image_menuItemSave_48

        ButtonDownload.Image = image_buttonDownload_48
        ButtonUpload.Image = image_buttonUpload_48
        ButtonSnycReaderClock.Image = image_buttonSetClock_48


        ' The show-all button is only set up and made visible while the translation tool is
        ' active; otherwise its visibility is left as set in the designer.
        With Me.ButtonShowAllSettingsInTranslationMode
            If translationToolActive Then
                .Image = image_menuItemShowAllSettings_48
                .Visible = True
            End If
        End With

        With Me.LabelTitle
            .DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            .TextImageRelation = TextImageRelation.TextBeforeImage
            .Image = image_readerSettings_48
        End With

        With Me.PanelReaderSettings
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        ' With the headers hidden, pages are reached through ListBoxReaderSettings, whose items
        ' are these same TabPage objects.
        tabControl_hideTabs(TabControlReaderSettings)
        For Each tab As TabPage In TabControlReaderSettings.TabPages
            With tab
                .BorderStyle = BorderStyle.FixedSingle
                .Padding = New Padding(0)
                .BackColor = backColor_readerSettings
            End With
        Next


        ' The eleven text controls get the indexed keys QMenu0 to QMenu10 in order, matching their
        ' position in availableControls.
        Me.UcComboText1.Key = "QMenu0"
        Me.UcComboText2.Key = "QMenu1"
        Me.UcComboText3.Key = "QMenu2"
        Me.UcComboText4.Key = "QMenu3"
        Me.UcComboText5.Key = "QMenu4"
        Me.UcComboText6.Key = "QMenu5"
        Me.UcComboText7.Key = "QMenu6"
        Me.UcComboText8.Key = "QMenu7"
        Me.UcComboText9.Key = "QMenu8"
        Me.UcComboText10.Key = "QMenu9"
        Me.UcComboText11.Key = "QMenu10"

        Me.init_listBoxCategories(True)

        setPrinterFormatControlHandlers(Me.TabPageReaderSettingsPrinterFormat)
        setPrinterHeadersHandler()
        Me.initQuickMenuControls()
        Me.assignControlsToParameters()
        ' Runs after assignControlsToParameters so each parameter writes its value into the
        ' control it was just assigned.
        For Each p In myReaderSettings.Items
            p.updateControl()
        Next
        ' The ISO tag-number option starts out selected.
        Me.rbPrinterTagnumerISO.Checked = True

        Me._show_preview_headers()

        tabControl_hideTabs(TabControlOutputFormatSettings)

        ' These placeholder pages are disabled so their contents accept no input.
        Me.TabPageNoSettings.Enabled = False
        Me.TabPageSettingsNotAvailable.Enabled = False

        Me.fillComboBoxCustomFormatInitialCharacter()
        Me.fillComboBoxCustomFieldDelimiter()
        Me.fillComboBoxIso24631StartCharacter()

        LabelBarcodeCustomConfig.BorderStyle = BorderStyle.None
    End Sub

End Class
