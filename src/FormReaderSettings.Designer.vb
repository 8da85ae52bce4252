Partial Class FormReaderSettings
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Selverix.FormReaderSettings))
        Me.PanelReaderSettings = New System.Windows.Forms.Panel
        Me.ButtonFirmwareUpdate = New System.Windows.Forms.Button
        Me.TabControlReaderSettings = New System.Windows.Forms.TabControl
        Me.TabPageReaderSettings = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelReaderSettings = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageDisplay = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelDisplay = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPagePrinter = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelPrinter = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageReaderSettingsPrinterFormat = New System.Windows.Forms.TabPage
        Me.LabelBarcodeCustomConfig = New System.Windows.Forms.Label
        Me.PanelPrinterFormat = New System.Windows.Forms.Panel
        Me.GroupBoxPrintOptions = New System.Windows.Forms.GroupBox
        Me.GroupBoxPrinterTearOffLine = New System.Windows.Forms.GroupBox
        Me.ComboBoxPrinterFormat_tearOffLine = New System.Windows.Forms.ComboBox
        Me.LabelSeparatorBetweenFields = New System.Windows.Forms.Label
        Me.LabelStartCharacter = New System.Windows.Forms.Label
        Me.TextBoxPrinterFormat_separatorCharacter = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterFormat_startCharacter = New System.Windows.Forms.TextBox
        Me.chkPrinterFormat_startCharacter = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_indentation = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_separator = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_space = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_tearOffLine = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_autoTearOff = New System.Windows.Forms.CheckBox
        Me.GroupBoxPrinterFontSize = New System.Windows.Forms.GroupBox
        Me.ComboBoxPrinterFormat_fontSize = New System.Windows.Forms.ComboBox
        Me.GroupBoxPrinterSelectData = New System.Windows.Forms.GroupBox
        Me.ComboBoxPrinterFormat_ccFormat = New System.Windows.Forms.ComboBox
        Me.chkPrinterFormat_countryCode = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_animalFlag = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_tagType = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_Time = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_date = New System.Windows.Forms.CheckBox
        Me.chkPrinterFormat_tagCounter = New System.Windows.Forms.CheckBox
        Me.GroupBoxPrintTagnumberFormat = New System.Windows.Forms.GroupBox
        Me.rbPrinterTagnumerISO = New System.Windows.Forms.RadioButton
        Me.rbPrinterTagnumerHEX = New System.Windows.Forms.RadioButton
        Me.GroupBoxTagNumberExample = New System.Windows.Forms.GroupBox
        Me.LabelPrintExampleText = New System.Windows.Forms.Label
        Me.PanelPrintExampleRed = New System.Windows.Forms.Panel
        Me.PanelPrintExampleGreen = New System.Windows.Forms.Panel
        Me.LabelPrintExampleGreen = New System.Windows.Forms.Label
        Me.LabelPrintExampleRed = New System.Windows.Forms.Label
        Me.PanelGetSetPrinterFormat = New System.Windows.Forms.Panel
        Me.ButtonGetPrinterFormat = New System.Windows.Forms.Button
        Me.ButtonSetPrinterFormat = New System.Windows.Forms.Button
        Me.TabPageReaderSettingsPrinterHeaders = New System.Windows.Forms.TabPage
        Me.ButtonPrinterHeadersClearFields = New System.Windows.Forms.Button
        Me.GroupBoxPrinterPreviewHeaders = New System.Windows.Forms.GroupBox
        Me.LabelPrinterPreviewHeaders = New System.Windows.Forms.Label
        Me.PanelGetSetPrinterHeaders = New System.Windows.Forms.Panel
        Me.ButtonGetPrinterHeaders = New System.Windows.Forms.Button
        Me.ButtonSetPrinterHeaders = New System.Windows.Forms.Button
        Me.GroupBoxPrinterFooters = New System.Windows.Forms.GroupBox
        Me.TextBoxPrinterFooter2 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterFooter1 = New System.Windows.Forms.TextBox
        Me.GroupBoxPrinterHeaders = New System.Windows.Forms.GroupBox
        Me.TextBoxPrinterHeader6 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterHeader5 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterHeader4 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterHeader3 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterHeader2 = New System.Windows.Forms.TextBox
        Me.TextBoxPrinterHeader1 = New System.Windows.Forms.TextBox
        Me.TabPageReaderSettingsOutputFormat = New System.Windows.Forms.TabPage
        Me.GroupBoxOutputFormatSettings = New System.Windows.Forms.GroupBox
        Me.TabControlOutputFormatSettings = New System.Windows.Forms.TabControl
        Me.TabPageCustomFormatSettings = New System.Windows.Forms.TabPage
        Me.GroupBoxCustomFormatOptions = New System.Windows.Forms.GroupBox
        Me.GroupBoxCustomFormatIdCode = New System.Windows.Forms.GroupBox
        Me.rbCustomFormatICodeFormatted = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatICodeUnformatted = New System.Windows.Forms.RadioButton
        Me.GroupBoxCustomFormatNumberFormat = New System.Windows.Forms.GroupBox
        Me.rbCustomFormatNumberFormatDecimal = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatNumberFormatHex = New System.Windows.Forms.RadioButton
        Me.CheckBoxCustomFormatLeadingZeros = New System.Windows.Forms.CheckBox
        Me.GroupBoxCustomFormatFieldDelimiter = New System.Windows.Forms.GroupBox
        Me.ComboBoxCustomFormatFieldDelimiter = New System.Windows.Forms.ComboBox
        Me.GroupBoxCustomFormatData = New System.Windows.Forms.GroupBox
        Me.GroupBoxCustomFormatInitialCharacter = New System.Windows.Forms.GroupBox
        Me.ComboBoxCustomFormatInitialCharacter = New System.Windows.Forms.ComboBox
        Me.GroupBoxCustomFormatTagType = New System.Windows.Forms.GroupBox
        Me.rbCustomFormatTagTypeTiris = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatTagTypeNone = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatTagTypeAllflex = New System.Windows.Forms.RadioButton
        Me.CheckBoxCustomFormatUserCode = New System.Windows.Forms.CheckBox
        Me.GroupBoxCustomFormatCountryCodeFormat = New System.Windows.Forms.GroupBox
        Me.rbCustomFormatCountryCodeNone = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatCountryCodeNumeric = New System.Windows.Forms.RadioButton
        Me.rbCustomFormatCountryCodeAlfaNumeric = New System.Windows.Forms.RadioButton
        Me.CheckBoxCustomFormatRetaggingCounter = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatReservedField = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatAnimalFlag = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatTime = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatDate = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatCommandPrompt = New System.Windows.Forms.CheckBox
        Me.CheckBoxCustomFormatDataBlockFlag = New System.Windows.Forms.CheckBox
        Me.TabPageIso24631Settings = New System.Windows.Forms.TabPage
        Me.GroupBoxIso24631Start = New System.Windows.Forms.GroupBox
        Me.ComboBoxIso24631Start = New System.Windows.Forms.ComboBox
        Me.TabPageNoSettings = New System.Windows.Forms.TabPage
        Me.LabelNoSettings = New System.Windows.Forms.Label
        Me.TabPageSettingsNotAvailable = New System.Windows.Forms.TabPage
        Me.LabelSettingNotAvailable = New System.Windows.Forms.Label
        Me.GroupBoxCustomFormatExample = New System.Windows.Forms.GroupBox
        Me.LabelCustomFormatExample = New System.Windows.Forms.Label
        Me.FlowLayoutPanelOutputFormat = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageReaderQuickMenu = New System.Windows.Forms.TabPage
        Me.PanelQuickMenuConfig = New System.Windows.Forms.Panel
        Me.PanelGetSetQuickMenu = New System.Windows.Forms.Panel
        Me.ButtonGetConfigQuickMenu = New System.Windows.Forms.Button
        Me.ButtonSetConfigQuickMenu = New System.Windows.Forms.Button
        Me.LabelQuickMenuCustomCaption = New System.Windows.Forms.Label
        Me.LabelHeadQuickMenu = New System.Windows.Forms.Label
        Me.TabPageBluetooth = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelBluetooth = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageWlan = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelWlan = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageScale = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelScale = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageInterface = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelInterface = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageJoinData = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanelJoinData = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPageStaticControls = New System.Windows.Forms.TabPage
        Me.GroupBoxWlanModuleInfo = New System.Windows.Forms.GroupBox
        Me.TextBoxWlanModuleVersion = New System.Windows.Forms.TextBox
        Me.TextBoxWlanMacAddress = New System.Windows.Forms.TextBox
        Me.GroupBoxBluetoothInfo = New System.Windows.Forms.GroupBox
        Me.TextBoxBluetoothVersion = New System.Windows.Forms.TextBox
        Me.TextBoxBluetoothAddress = New System.Windows.Forms.TextBox
        Me.TabPageListViewTest = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ListBoxReaderSettings = New System.Windows.Forms.ListBox
        Me.ToolStripReaderSettings = New System.Windows.Forms.ToolStrip
        Me.ButtonShowAllSettingsInTranslationMode = New System.Windows.Forms.ToolStripButton
        Me.LabelTitle = New System.Windows.Forms.ToolStripLabel
        Me.ButtonFileMenu = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuItemLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ButtonDownload = New System.Windows.Forms.ToolStripButton
        Me.ButtonUpload = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ButtonSnycReaderClock = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3DLine = New System.Windows.Forms.Label
        Me.LabelDeviceSettingsNotAvailable = New System.Windows.Forms.Label
        Me.ToolTipShowInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuUpdate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuItemUpdateBluetooth = New System.Windows.Forms.ToolStripMenuItem
        Me.menuItemUpdateWlan = New System.Windows.Forms.ToolStripMenuItem
        Me.menuItemUpdateReader = New System.Windows.Forms.ToolStripMenuItem
        Me.UcComboText11 = New Selverix.ucComboText
        Me.UcComboText10 = New Selverix.ucComboText
        Me.UcComboText9 = New Selverix.ucComboText
        Me.UcComboText8 = New Selverix.ucComboText
        Me.UcComboText7 = New Selverix.ucComboText
        Me.UcComboText6 = New Selverix.ucComboText
        Me.UcComboText5 = New Selverix.ucComboText
        Me.UcComboText4 = New Selverix.ucComboText
        Me.UcComboText3 = New Selverix.ucComboText
        Me.UcComboText2 = New Selverix.ucComboText
        Me.UcComboText1 = New Selverix.ucComboText
        Me.PanelReaderSettings.SuspendLayout()
        Me.TabControlReaderSettings.SuspendLayout()
        Me.TabPageReaderSettings.SuspendLayout()
        Me.TabPageDisplay.SuspendLayout()
        Me.TabPagePrinter.SuspendLayout()
        Me.TabPageReaderSettingsPrinterFormat.SuspendLayout()
        Me.PanelPrinterFormat.SuspendLayout()
        Me.GroupBoxPrintOptions.SuspendLayout()
        Me.GroupBoxPrinterTearOffLine.SuspendLayout()
        Me.GroupBoxPrinterFontSize.SuspendLayout()
        Me.GroupBoxPrinterSelectData.SuspendLayout()
        Me.GroupBoxPrintTagnumberFormat.SuspendLayout()
        Me.GroupBoxTagNumberExample.SuspendLayout()
        Me.PanelPrintExampleRed.SuspendLayout()
        Me.PanelPrintExampleGreen.SuspendLayout()
        Me.PanelGetSetPrinterFormat.SuspendLayout()
        Me.TabPageReaderSettingsPrinterHeaders.SuspendLayout()
        Me.GroupBoxPrinterPreviewHeaders.SuspendLayout()
        Me.PanelGetSetPrinterHeaders.SuspendLayout()
        Me.GroupBoxPrinterFooters.SuspendLayout()
        Me.GroupBoxPrinterHeaders.SuspendLayout()
        Me.TabPageReaderSettingsOutputFormat.SuspendLayout()
        Me.GroupBoxOutputFormatSettings.SuspendLayout()
        Me.TabControlOutputFormatSettings.SuspendLayout()
        Me.TabPageCustomFormatSettings.SuspendLayout()
        Me.GroupBoxCustomFormatOptions.SuspendLayout()
        Me.GroupBoxCustomFormatIdCode.SuspendLayout()
        Me.GroupBoxCustomFormatNumberFormat.SuspendLayout()
        Me.GroupBoxCustomFormatFieldDelimiter.SuspendLayout()
        Me.GroupBoxCustomFormatData.SuspendLayout()
        Me.GroupBoxCustomFormatInitialCharacter.SuspendLayout()
        Me.GroupBoxCustomFormatTagType.SuspendLayout()
        Me.GroupBoxCustomFormatCountryCodeFormat.SuspendLayout()
        Me.TabPageIso24631Settings.SuspendLayout()
        Me.GroupBoxIso24631Start.SuspendLayout()
        Me.TabPageNoSettings.SuspendLayout()
        Me.TabPageSettingsNotAvailable.SuspendLayout()
        Me.GroupBoxCustomFormatExample.SuspendLayout()
        Me.TabPageReaderQuickMenu.SuspendLayout()
        Me.PanelQuickMenuConfig.SuspendLayout()
        Me.PanelGetSetQuickMenu.SuspendLayout()
        Me.TabPageBluetooth.SuspendLayout()
        Me.TabPageWlan.SuspendLayout()
        Me.TabPageScale.SuspendLayout()
        Me.TabPageInterface.SuspendLayout()
        Me.TabPageJoinData.SuspendLayout()
        Me.TabPageStaticControls.SuspendLayout()
        Me.GroupBoxWlanModuleInfo.SuspendLayout()
        Me.GroupBoxBluetoothInfo.SuspendLayout()
        Me.TabPageListViewTest.SuspendLayout()
        Me.ToolStripReaderSettings.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelReaderSettings
        '
        Me.PanelReaderSettings.BackColor = System.Drawing.SystemColors.Window
        Me.PanelReaderSettings.Controls.Add(Me.ButtonFirmwareUpdate)
        Me.PanelReaderSettings.Controls.Add(Me.TabControlReaderSettings)
        Me.PanelReaderSettings.Controls.Add(Me.ListBoxReaderSettings)
        Me.PanelReaderSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReaderSettings.Location = New System.Drawing.Point(0, 64)
        Me.PanelReaderSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelReaderSettings.Name = "PanelReaderSettings"
        Me.PanelReaderSettings.Size = New System.Drawing.Size(1126, 538)
        Me.PanelReaderSettings.TabIndex = 17
        Me.PanelReaderSettings.Visible = False
        '
        'ButtonFirmwareUpdate
        '
        Me.ButtonFirmwareUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFirmwareUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonFirmwareUpdate.Location = New System.Drawing.Point(12, 486)
        Me.ButtonFirmwareUpdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonFirmwareUpdate.Name = "ButtonFirmwareUpdate"
        Me.ButtonFirmwareUpdate.Size = New System.Drawing.Size(155, 43)
        Me.ButtonFirmwareUpdate.TabIndex = 0
        Me.ButtonFirmwareUpdate.Text = "Firmware updates..."
        Me.ButtonFirmwareUpdate.UseVisualStyleBackColor = True
        '
        'TabControlReaderSettings
        '
        Me.TabControlReaderSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageReaderSettings)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageDisplay)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPagePrinter)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageReaderSettingsPrinterFormat)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageReaderSettingsPrinterHeaders)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageReaderSettingsOutputFormat)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageReaderQuickMenu)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageBluetooth)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageWlan)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageScale)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageInterface)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageJoinData)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageStaticControls)
        Me.TabControlReaderSettings.Controls.Add(Me.TabPageListViewTest)
        Me.TabControlReaderSettings.Location = New System.Drawing.Point(175, 1)
        Me.TabControlReaderSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlReaderSettings.Name = "TabControlReaderSettings"
        Me.TabControlReaderSettings.SelectedIndex = 0
        Me.TabControlReaderSettings.Size = New System.Drawing.Size(945, 533)
        Me.TabControlReaderSettings.TabIndex = 19
        Me.TabControlReaderSettings.TabStop = False
        '
        'TabPageReaderSettings
        '
        Me.TabPageReaderSettings.Controls.Add(Me.FlowLayoutPanelReaderSettings)
        Me.TabPageReaderSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReaderSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettings.Name = "TabPageReaderSettings"
        Me.TabPageReaderSettings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettings.Size = New System.Drawing.Size(937, 504)
        Me.TabPageReaderSettings.TabIndex = 12
        Me.TabPageReaderSettings.Text = "Reader Settings"
        Me.TabPageReaderSettings.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelReaderSettings
        '
        Me.FlowLayoutPanelReaderSettings.AutoScroll = True
        Me.FlowLayoutPanelReaderSettings.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelReaderSettings.Location = New System.Drawing.Point(4, 4)
        Me.FlowLayoutPanelReaderSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelReaderSettings.Name = "FlowLayoutPanelReaderSettings"
        Me.FlowLayoutPanelReaderSettings.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelReaderSettings.TabIndex = 0
        '
        'TabPageDisplay
        '
        Me.TabPageDisplay.Controls.Add(Me.FlowLayoutPanelDisplay)
        Me.TabPageDisplay.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDisplay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageDisplay.Name = "TabPageDisplay"
        Me.TabPageDisplay.Size = New System.Drawing.Size(937, 504)
        Me.TabPageDisplay.TabIndex = 13
        Me.TabPageDisplay.Text = "Display"
        Me.TabPageDisplay.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelDisplay
        '
        Me.FlowLayoutPanelDisplay.AutoScroll = True
        Me.FlowLayoutPanelDisplay.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanelDisplay.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelDisplay.Location = New System.Drawing.Point(36, 28)
        Me.FlowLayoutPanelDisplay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelDisplay.Name = "FlowLayoutPanelDisplay"
        Me.FlowLayoutPanelDisplay.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelDisplay.TabIndex = 1
        '
        'TabPagePrinter
        '
        Me.TabPagePrinter.Controls.Add(Me.FlowLayoutPanelPrinter)
        Me.TabPagePrinter.Location = New System.Drawing.Point(4, 25)
        Me.TabPagePrinter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPagePrinter.Name = "TabPagePrinter"
        Me.TabPagePrinter.Size = New System.Drawing.Size(937, 504)
        Me.TabPagePrinter.TabIndex = 18
        Me.TabPagePrinter.Text = "Printer"
        Me.TabPagePrinter.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelPrinter
        '
        Me.FlowLayoutPanelPrinter.AutoScroll = True
        Me.FlowLayoutPanelPrinter.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelPrinter.Location = New System.Drawing.Point(19, 17)
        Me.FlowLayoutPanelPrinter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelPrinter.Name = "FlowLayoutPanelPrinter"
        Me.FlowLayoutPanelPrinter.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelPrinter.TabIndex = 3
        '
        'TabPageReaderSettingsPrinterFormat
        '
        Me.TabPageReaderSettingsPrinterFormat.Controls.Add(Me.LabelBarcodeCustomConfig)
        Me.TabPageReaderSettingsPrinterFormat.Controls.Add(Me.PanelPrinterFormat)
        Me.TabPageReaderSettingsPrinterFormat.Controls.Add(Me.GroupBoxTagNumberExample)
        Me.TabPageReaderSettingsPrinterFormat.Controls.Add(Me.PanelGetSetPrinterFormat)
        Me.TabPageReaderSettingsPrinterFormat.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReaderSettingsPrinterFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettingsPrinterFormat.Name = "TabPageReaderSettingsPrinterFormat"
        Me.TabPageReaderSettingsPrinterFormat.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettingsPrinterFormat.Size = New System.Drawing.Size(937, 504)
        Me.TabPageReaderSettingsPrinterFormat.TabIndex = 8
        Me.TabPageReaderSettingsPrinterFormat.Text = "Printer Format"
        Me.TabPageReaderSettingsPrinterFormat.UseVisualStyleBackColor = True
        '
        'LabelBarcodeCustomConfig
        '
        Me.LabelBarcodeCustomConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelBarcodeCustomConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBarcodeCustomConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBarcodeCustomConfig.Location = New System.Drawing.Point(908, 478)
        Me.LabelBarcodeCustomConfig.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelBarcodeCustomConfig.Name = "LabelBarcodeCustomConfig"
        Me.LabelBarcodeCustomConfig.Size = New System.Drawing.Size(21, 22)
        Me.LabelBarcodeCustomConfig.TabIndex = 24
        '
        'PanelPrinterFormat
        '
        Me.PanelPrinterFormat.Controls.Add(Me.GroupBoxPrintOptions)
        Me.PanelPrinterFormat.Controls.Add(Me.GroupBoxPrinterFontSize)
        Me.PanelPrinterFormat.Controls.Add(Me.GroupBoxPrinterSelectData)
        Me.PanelPrinterFormat.Controls.Add(Me.GroupBoxPrintTagnumberFormat)
        Me.PanelPrinterFormat.Location = New System.Drawing.Point(8, 7)
        Me.PanelPrinterFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelPrinterFormat.Name = "PanelPrinterFormat"
        Me.PanelPrinterFormat.Size = New System.Drawing.Size(623, 378)
        Me.PanelPrinterFormat.TabIndex = 23
        '
        'GroupBoxPrintOptions
        '
        Me.GroupBoxPrintOptions.Controls.Add(Me.GroupBoxPrinterTearOffLine)
        Me.GroupBoxPrintOptions.Controls.Add(Me.LabelSeparatorBetweenFields)
        Me.GroupBoxPrintOptions.Controls.Add(Me.LabelStartCharacter)
        Me.GroupBoxPrintOptions.Controls.Add(Me.TextBoxPrinterFormat_separatorCharacter)
        Me.GroupBoxPrintOptions.Controls.Add(Me.TextBoxPrinterFormat_startCharacter)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_startCharacter)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_indentation)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_separator)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_space)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_tearOffLine)
        Me.GroupBoxPrintOptions.Controls.Add(Me.chkPrinterFormat_autoTearOff)
        Me.GroupBoxPrintOptions.Location = New System.Drawing.Point(251, 79)
        Me.GroupBoxPrintOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrintOptions.Name = "GroupBoxPrintOptions"
        Me.GroupBoxPrintOptions.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrintOptions.Size = New System.Drawing.Size(356, 290)
        Me.GroupBoxPrintOptions.TabIndex = 3
        Me.GroupBoxPrintOptions.TabStop = False
        Me.GroupBoxPrintOptions.Text = "Options"
        '
        'GroupBoxPrinterTearOffLine
        '
        Me.GroupBoxPrinterTearOffLine.Controls.Add(Me.ComboBoxPrinterFormat_tearOffLine)
        Me.GroupBoxPrinterTearOffLine.Location = New System.Drawing.Point(16, 146)
        Me.GroupBoxPrinterTearOffLine.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterTearOffLine.Name = "GroupBoxPrinterTearOffLine"
        Me.GroupBoxPrinterTearOffLine.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterTearOffLine.Size = New System.Drawing.Size(268, 52)
        Me.GroupBoxPrinterTearOffLine.TabIndex = 5
        Me.GroupBoxPrinterTearOffLine.TabStop = False
        Me.GroupBoxPrinterTearOffLine.Text = "Print Tear Off Line"
        '
        'ComboBoxPrinterFormat_tearOffLine
        '
        Me.ComboBoxPrinterFormat_tearOffLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinterFormat_tearOffLine.FormattingEnabled = True
        Me.ComboBoxPrinterFormat_tearOffLine.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxPrinterFormat_tearOffLine.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxPrinterFormat_tearOffLine.Name = "ComboBoxPrinterFormat_tearOffLine"
        Me.ComboBoxPrinterFormat_tearOffLine.Size = New System.Drawing.Size(251, 24)
        Me.ComboBoxPrinterFormat_tearOffLine.TabIndex = 0
        '
        'LabelSeparatorBetweenFields
        '
        Me.LabelSeparatorBetweenFields.AutoSize = True
        Me.LabelSeparatorBetweenFields.Location = New System.Drawing.Point(47, 86)
        Me.LabelSeparatorBetweenFields.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSeparatorBetweenFields.Name = "LabelSeparatorBetweenFields"
        Me.LabelSeparatorBetweenFields.Size = New System.Drawing.Size(169, 17)
        Me.LabelSeparatorBetweenFields.TabIndex = 3
        Me.LabelSeparatorBetweenFields.Text = "Separator between Fields"
        '
        'LabelStartCharacter
        '
        Me.LabelStartCharacter.AutoSize = True
        Me.LabelStartCharacter.Location = New System.Drawing.Point(47, 55)
        Me.LabelStartCharacter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelStartCharacter.Name = "LabelStartCharacter"
        Me.LabelStartCharacter.Size = New System.Drawing.Size(104, 17)
        Me.LabelStartCharacter.TabIndex = 26
        Me.LabelStartCharacter.Text = "Start Character"
        '
        'TextBoxPrinterFormat_separatorCharacter
        '
        Me.TextBoxPrinterFormat_separatorCharacter.Location = New System.Drawing.Point(15, 82)
        Me.TextBoxPrinterFormat_separatorCharacter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterFormat_separatorCharacter.MaxLength = 1
        Me.TextBoxPrinterFormat_separatorCharacter.Name = "TextBoxPrinterFormat_separatorCharacter"
        Me.TextBoxPrinterFormat_separatorCharacter.Size = New System.Drawing.Size(25, 22)
        Me.TextBoxPrinterFormat_separatorCharacter.TabIndex = 2
        '
        'TextBoxPrinterFormat_startCharacter
        '
        Me.TextBoxPrinterFormat_startCharacter.Location = New System.Drawing.Point(15, 52)
        Me.TextBoxPrinterFormat_startCharacter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterFormat_startCharacter.MaxLength = 1
        Me.TextBoxPrinterFormat_startCharacter.Name = "TextBoxPrinterFormat_startCharacter"
        Me.TextBoxPrinterFormat_startCharacter.Size = New System.Drawing.Size(25, 22)
        Me.TextBoxPrinterFormat_startCharacter.TabIndex = 1
        '
        'chkPrinterFormat_startCharacter
        '
        Me.chkPrinterFormat_startCharacter.AutoSize = True
        Me.chkPrinterFormat_startCharacter.Location = New System.Drawing.Point(16, 244)
        Me.chkPrinterFormat_startCharacter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_startCharacter.Name = "chkPrinterFormat_startCharacter"
        Me.chkPrinterFormat_startCharacter.Size = New System.Drawing.Size(159, 21)
        Me.chkPrinterFormat_startCharacter.TabIndex = 5
        Me.chkPrinterFormat_startCharacter.Text = "Print Start Character"
        Me.chkPrinterFormat_startCharacter.UseVisualStyleBackColor = True
        Me.chkPrinterFormat_startCharacter.Visible = False
        '
        'chkPrinterFormat_indentation
        '
        Me.chkPrinterFormat_indentation.AutoSize = True
        Me.chkPrinterFormat_indentation.Location = New System.Drawing.Point(15, 23)
        Me.chkPrinterFormat_indentation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_indentation.Name = "chkPrinterFormat_indentation"
        Me.chkPrinterFormat_indentation.Size = New System.Drawing.Size(133, 21)
        Me.chkPrinterFormat_indentation.TabIndex = 0
        Me.chkPrinterFormat_indentation.Text = "Print Indentation"
        Me.chkPrinterFormat_indentation.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_separator
        '
        Me.chkPrinterFormat_separator.AutoSize = True
        Me.chkPrinterFormat_separator.Location = New System.Drawing.Point(16, 225)
        Me.chkPrinterFormat_separator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_separator.Name = "chkPrinterFormat_separator"
        Me.chkPrinterFormat_separator.Size = New System.Drawing.Size(220, 21)
        Me.chkPrinterFormat_separator.TabIndex = 6
        Me.chkPrinterFormat_separator.Text = "Print Separator between fields"
        Me.chkPrinterFormat_separator.UseVisualStyleBackColor = True
        Me.chkPrinterFormat_separator.Visible = False
        '
        'chkPrinterFormat_space
        '
        Me.chkPrinterFormat_space.AutoSize = True
        Me.chkPrinterFormat_space.Location = New System.Drawing.Point(15, 116)
        Me.chkPrinterFormat_space.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_space.Name = "chkPrinterFormat_space"
        Me.chkPrinterFormat_space.Size = New System.Drawing.Size(197, 21)
        Me.chkPrinterFormat_space.TabIndex = 4
        Me.chkPrinterFormat_space.Text = "Print Space between fields"
        Me.chkPrinterFormat_space.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_tearOffLine
        '
        Me.chkPrinterFormat_tearOffLine.AutoSize = True
        Me.chkPrinterFormat_tearOffLine.Location = New System.Drawing.Point(16, 261)
        Me.chkPrinterFormat_tearOffLine.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_tearOffLine.Name = "chkPrinterFormat_tearOffLine"
        Me.chkPrinterFormat_tearOffLine.Size = New System.Drawing.Size(147, 21)
        Me.chkPrinterFormat_tearOffLine.TabIndex = 12
        Me.chkPrinterFormat_tearOffLine.Text = "Print Tear Off Line"
        Me.chkPrinterFormat_tearOffLine.UseVisualStyleBackColor = True
        Me.chkPrinterFormat_tearOffLine.Visible = False
        '
        'chkPrinterFormat_autoTearOff
        '
        Me.chkPrinterFormat_autoTearOff.AutoSize = True
        Me.chkPrinterFormat_autoTearOff.Location = New System.Drawing.Point(16, 206)
        Me.chkPrinterFormat_autoTearOff.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_autoTearOff.Name = "chkPrinterFormat_autoTearOff"
        Me.chkPrinterFormat_autoTearOff.Size = New System.Drawing.Size(116, 21)
        Me.chkPrinterFormat_autoTearOff.TabIndex = 6
        Me.chkPrinterFormat_autoTearOff.Text = "Auto Tear Off"
        Me.chkPrinterFormat_autoTearOff.UseVisualStyleBackColor = True
        '
        'GroupBoxPrinterFontSize
        '
        Me.GroupBoxPrinterFontSize.Controls.Add(Me.ComboBoxPrinterFormat_fontSize)
        Me.GroupBoxPrinterFontSize.Location = New System.Drawing.Point(8, 11)
        Me.GroupBoxPrinterFontSize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterFontSize.Name = "GroupBoxPrinterFontSize"
        Me.GroupBoxPrinterFontSize.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterFontSize.Size = New System.Drawing.Size(235, 57)
        Me.GroupBoxPrinterFontSize.TabIndex = 0
        Me.GroupBoxPrinterFontSize.TabStop = False
        Me.GroupBoxPrinterFontSize.Text = "Font Size"
        '
        'ComboBoxPrinterFormat_fontSize
        '
        Me.ComboBoxPrinterFormat_fontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinterFormat_fontSize.FormattingEnabled = True
        Me.ComboBoxPrinterFormat_fontSize.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxPrinterFormat_fontSize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxPrinterFormat_fontSize.Name = "ComboBoxPrinterFormat_fontSize"
        Me.ComboBoxPrinterFormat_fontSize.Size = New System.Drawing.Size(217, 24)
        Me.ComboBoxPrinterFormat_fontSize.TabIndex = 0
        '
        'GroupBoxPrinterSelectData
        '
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.ComboBoxPrinterFormat_ccFormat)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_countryCode)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_animalFlag)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_tagType)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_Time)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_date)
        Me.GroupBoxPrinterSelectData.Controls.Add(Me.chkPrinterFormat_tagCounter)
        Me.GroupBoxPrinterSelectData.Location = New System.Drawing.Point(8, 79)
        Me.GroupBoxPrinterSelectData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterSelectData.Name = "GroupBoxPrinterSelectData"
        Me.GroupBoxPrinterSelectData.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterSelectData.Size = New System.Drawing.Size(235, 290)
        Me.GroupBoxPrinterSelectData.TabIndex = 1
        Me.GroupBoxPrinterSelectData.TabStop = False
        Me.GroupBoxPrinterSelectData.Text = "Select data to be printed"
        '
        'ComboBoxPrinterFormat_ccFormat
        '
        Me.ComboBoxPrinterFormat_ccFormat.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBoxPrinterFormat_ccFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinterFormat_ccFormat.FormattingEnabled = True
        Me.ComboBoxPrinterFormat_ccFormat.Items.AddRange(New Object() {"numeric", "alphanumeric"})
        Me.ComboBoxPrinterFormat_ccFormat.Location = New System.Drawing.Point(35, 76)
        Me.ComboBoxPrinterFormat_ccFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxPrinterFormat_ccFormat.Name = "ComboBoxPrinterFormat_ccFormat"
        Me.ComboBoxPrinterFormat_ccFormat.Size = New System.Drawing.Size(191, 24)
        Me.ComboBoxPrinterFormat_ccFormat.TabIndex = 2
        '
        'chkPrinterFormat_countryCode
        '
        Me.chkPrinterFormat_countryCode.AutoSize = True
        Me.chkPrinterFormat_countryCode.Location = New System.Drawing.Point(11, 54)
        Me.chkPrinterFormat_countryCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_countryCode.Name = "chkPrinterFormat_countryCode"
        Me.chkPrinterFormat_countryCode.Size = New System.Drawing.Size(116, 21)
        Me.chkPrinterFormat_countryCode.TabIndex = 1
        Me.chkPrinterFormat_countryCode.Text = "Country Code"
        Me.chkPrinterFormat_countryCode.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_animalFlag
        '
        Me.chkPrinterFormat_animalFlag.AutoSize = True
        Me.chkPrinterFormat_animalFlag.Location = New System.Drawing.Point(11, 116)
        Me.chkPrinterFormat_animalFlag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_animalFlag.Name = "chkPrinterFormat_animalFlag"
        Me.chkPrinterFormat_animalFlag.Size = New System.Drawing.Size(103, 21)
        Me.chkPrinterFormat_animalFlag.TabIndex = 3
        Me.chkPrinterFormat_animalFlag.Text = "Animal Flag"
        Me.chkPrinterFormat_animalFlag.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_tagType
        '
        Me.chkPrinterFormat_tagType.AutoSize = True
        Me.chkPrinterFormat_tagType.Location = New System.Drawing.Point(11, 146)
        Me.chkPrinterFormat_tagType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_tagType.Name = "chkPrinterFormat_tagType"
        Me.chkPrinterFormat_tagType.Size = New System.Drawing.Size(91, 21)
        Me.chkPrinterFormat_tagType.TabIndex = 3
        Me.chkPrinterFormat_tagType.Text = "Tag Type"
        Me.chkPrinterFormat_tagType.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_Time
        '
        Me.chkPrinterFormat_Time.AutoSize = True
        Me.chkPrinterFormat_Time.Location = New System.Drawing.Point(11, 177)
        Me.chkPrinterFormat_Time.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_Time.Name = "chkPrinterFormat_Time"
        Me.chkPrinterFormat_Time.Size = New System.Drawing.Size(61, 21)
        Me.chkPrinterFormat_Time.TabIndex = 4
        Me.chkPrinterFormat_Time.Text = "Time"
        Me.chkPrinterFormat_Time.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_date
        '
        Me.chkPrinterFormat_date.AutoSize = True
        Me.chkPrinterFormat_date.Location = New System.Drawing.Point(11, 208)
        Me.chkPrinterFormat_date.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_date.Name = "chkPrinterFormat_date"
        Me.chkPrinterFormat_date.Size = New System.Drawing.Size(60, 21)
        Me.chkPrinterFormat_date.TabIndex = 5
        Me.chkPrinterFormat_date.Text = "Date"
        Me.chkPrinterFormat_date.UseVisualStyleBackColor = True
        '
        'chkPrinterFormat_tagCounter
        '
        Me.chkPrinterFormat_tagCounter.AutoSize = True
        Me.chkPrinterFormat_tagCounter.Location = New System.Drawing.Point(11, 23)
        Me.chkPrinterFormat_tagCounter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrinterFormat_tagCounter.Name = "chkPrinterFormat_tagCounter"
        Me.chkPrinterFormat_tagCounter.Size = New System.Drawing.Size(109, 21)
        Me.chkPrinterFormat_tagCounter.TabIndex = 0
        Me.chkPrinterFormat_tagCounter.Text = "Tag Counter"
        Me.chkPrinterFormat_tagCounter.UseVisualStyleBackColor = True
        '
        'GroupBoxPrintTagnumberFormat
        '
        Me.GroupBoxPrintTagnumberFormat.Controls.Add(Me.rbPrinterTagnumerISO)
        Me.GroupBoxPrintTagnumberFormat.Controls.Add(Me.rbPrinterTagnumerHEX)
        Me.GroupBoxPrintTagnumberFormat.Location = New System.Drawing.Point(251, 12)
        Me.GroupBoxPrintTagnumberFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrintTagnumberFormat.Name = "GroupBoxPrintTagnumberFormat"
        Me.GroupBoxPrintTagnumberFormat.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrintTagnumberFormat.Size = New System.Drawing.Size(356, 55)
        Me.GroupBoxPrintTagnumberFormat.TabIndex = 2
        Me.GroupBoxPrintTagnumberFormat.TabStop = False
        Me.GroupBoxPrintTagnumberFormat.Text = "Print ID Code as"
        '
        'rbPrinterTagnumerISO
        '
        Me.rbPrinterTagnumerISO.AutoSize = True
        Me.rbPrinterTagnumerISO.Location = New System.Drawing.Point(15, 17)
        Me.rbPrinterTagnumerISO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbPrinterTagnumerISO.Name = "rbPrinterTagnumerISO"
        Me.rbPrinterTagnumerISO.Size = New System.Drawing.Size(52, 21)
        Me.rbPrinterTagnumerISO.TabIndex = 0
        Me.rbPrinterTagnumerISO.TabStop = True
        Me.rbPrinterTagnumerISO.Text = "ISO"
        Me.rbPrinterTagnumerISO.UseVisualStyleBackColor = True
        '
        'rbPrinterTagnumerHEX
        '
        Me.rbPrinterTagnumerHEX.AutoSize = True
        Me.rbPrinterTagnumerHEX.Location = New System.Drawing.Point(136, 17)
        Me.rbPrinterTagnumerHEX.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbPrinterTagnumerHEX.Name = "rbPrinterTagnumerHEX"
        Me.rbPrinterTagnumerHEX.Size = New System.Drawing.Size(57, 21)
        Me.rbPrinterTagnumerHEX.TabIndex = 1
        Me.rbPrinterTagnumerHEX.TabStop = True
        Me.rbPrinterTagnumerHEX.Text = "HEX"
        Me.rbPrinterTagnumerHEX.UseVisualStyleBackColor = True
        '
        'GroupBoxTagNumberExample
        '
        Me.GroupBoxTagNumberExample.Controls.Add(Me.LabelPrintExampleText)
        Me.GroupBoxTagNumberExample.Controls.Add(Me.PanelPrintExampleRed)
        Me.GroupBoxTagNumberExample.Location = New System.Drawing.Point(16, 385)
        Me.GroupBoxTagNumberExample.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxTagNumberExample.Name = "GroupBoxTagNumberExample"
        Me.GroupBoxTagNumberExample.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxTagNumberExample.Size = New System.Drawing.Size(599, 94)
        Me.GroupBoxTagNumberExample.TabIndex = 22
        Me.GroupBoxTagNumberExample.TabStop = False
        Me.GroupBoxTagNumberExample.Text = "Example line"
        '
        'LabelPrintExampleText
        '
        Me.LabelPrintExampleText.AutoSize = True
        Me.LabelPrintExampleText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrintExampleText.Location = New System.Drawing.Point(15, 20)
        Me.LabelPrintExampleText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPrintExampleText.Name = "LabelPrintExampleText"
        Me.LabelPrintExampleText.Size = New System.Drawing.Size(71, 25)
        Me.LabelPrintExampleText.TabIndex = 21
        Me.LabelPrintExampleText.Text = "Label1"
        '
        'PanelPrintExampleRed
        '
        Me.PanelPrintExampleRed.BackColor = System.Drawing.SystemColors.Window
        Me.PanelPrintExampleRed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrintExampleRed.Controls.Add(Me.PanelPrintExampleGreen)
        Me.PanelPrintExampleRed.Controls.Add(Me.LabelPrintExampleRed)
        Me.PanelPrintExampleRed.Location = New System.Drawing.Point(11, 48)
        Me.PanelPrintExampleRed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelPrintExampleRed.Name = "PanelPrintExampleRed"
        Me.PanelPrintExampleRed.Size = New System.Drawing.Size(575, 36)
        Me.PanelPrintExampleRed.TabIndex = 23
        '
        'PanelPrintExampleGreen
        '
        Me.PanelPrintExampleGreen.BackColor = System.Drawing.SystemColors.Window
        Me.PanelPrintExampleGreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrintExampleGreen.Controls.Add(Me.LabelPrintExampleGreen)
        Me.PanelPrintExampleGreen.Location = New System.Drawing.Point(0, -1)
        Me.PanelPrintExampleGreen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelPrintExampleGreen.Name = "PanelPrintExampleGreen"
        Me.PanelPrintExampleGreen.Size = New System.Drawing.Size(461, 36)
        Me.PanelPrintExampleGreen.TabIndex = 22
        '
        'LabelPrintExampleGreen
        '
        Me.LabelPrintExampleGreen.BackColor = System.Drawing.Color.Green
        Me.LabelPrintExampleGreen.Location = New System.Drawing.Point(0, 0)
        Me.LabelPrintExampleGreen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPrintExampleGreen.Name = "LabelPrintExampleGreen"
        Me.LabelPrintExampleGreen.Size = New System.Drawing.Size(136, 34)
        Me.LabelPrintExampleGreen.TabIndex = 1
        '
        'LabelPrintExampleRed
        '
        Me.LabelPrintExampleRed.BackColor = System.Drawing.Color.Red
        Me.LabelPrintExampleRed.Location = New System.Drawing.Point(0, 0)
        Me.LabelPrintExampleRed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPrintExampleRed.Name = "LabelPrintExampleRed"
        Me.LabelPrintExampleRed.Size = New System.Drawing.Size(449, 34)
        Me.LabelPrintExampleRed.TabIndex = 23
        '
        'PanelGetSetPrinterFormat
        '
        Me.PanelGetSetPrinterFormat.Controls.Add(Me.ButtonGetPrinterFormat)
        Me.PanelGetSetPrinterFormat.Controls.Add(Me.ButtonSetPrinterFormat)
        Me.PanelGetSetPrinterFormat.Location = New System.Drawing.Point(623, 338)
        Me.PanelGetSetPrinterFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelGetSetPrinterFormat.Name = "PanelGetSetPrinterFormat"
        Me.PanelGetSetPrinterFormat.Size = New System.Drawing.Size(119, 91)
        Me.PanelGetSetPrinterFormat.TabIndex = 20
        Me.PanelGetSetPrinterFormat.Visible = False
        '
        'ButtonGetPrinterFormat
        '
        Me.ButtonGetPrinterFormat.Location = New System.Drawing.Point(4, 47)
        Me.ButtonGetPrinterFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonGetPrinterFormat.Name = "ButtonGetPrinterFormat"
        Me.ButtonGetPrinterFormat.Size = New System.Drawing.Size(107, 38)
        Me.ButtonGetPrinterFormat.TabIndex = 1
        Me.ButtonGetPrinterFormat.Text = "get"
        Me.ButtonGetPrinterFormat.UseVisualStyleBackColor = True
        '
        'ButtonSetPrinterFormat
        '
        Me.ButtonSetPrinterFormat.Location = New System.Drawing.Point(4, 5)
        Me.ButtonSetPrinterFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonSetPrinterFormat.Name = "ButtonSetPrinterFormat"
        Me.ButtonSetPrinterFormat.Size = New System.Drawing.Size(107, 38)
        Me.ButtonSetPrinterFormat.TabIndex = 0
        Me.ButtonSetPrinterFormat.Text = "set"
        Me.ButtonSetPrinterFormat.UseVisualStyleBackColor = True
        '
        'TabPageReaderSettingsPrinterHeaders
        '
        Me.TabPageReaderSettingsPrinterHeaders.Controls.Add(Me.ButtonPrinterHeadersClearFields)
        Me.TabPageReaderSettingsPrinterHeaders.Controls.Add(Me.GroupBoxPrinterPreviewHeaders)
        Me.TabPageReaderSettingsPrinterHeaders.Controls.Add(Me.PanelGetSetPrinterHeaders)
        Me.TabPageReaderSettingsPrinterHeaders.Controls.Add(Me.GroupBoxPrinterFooters)
        Me.TabPageReaderSettingsPrinterHeaders.Controls.Add(Me.GroupBoxPrinterHeaders)
        Me.TabPageReaderSettingsPrinterHeaders.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReaderSettingsPrinterHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettingsPrinterHeaders.Name = "TabPageReaderSettingsPrinterHeaders"
        Me.TabPageReaderSettingsPrinterHeaders.Size = New System.Drawing.Size(937, 504)
        Me.TabPageReaderSettingsPrinterHeaders.TabIndex = 9
        Me.TabPageReaderSettingsPrinterHeaders.Text = "Printer Headers"
        Me.TabPageReaderSettingsPrinterHeaders.UseVisualStyleBackColor = True
        '
        'ButtonPrinterHeadersClearFields
        '
        Me.ButtonPrinterHeadersClearFields.Location = New System.Drawing.Point(8, 356)
        Me.ButtonPrinterHeadersClearFields.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonPrinterHeadersClearFields.Name = "ButtonPrinterHeadersClearFields"
        Me.ButtonPrinterHeadersClearFields.Size = New System.Drawing.Size(339, 32)
        Me.ButtonPrinterHeadersClearFields.TabIndex = 2
        Me.ButtonPrinterHeadersClearFields.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ButtonPrinterHeadersClearFields, "Clear all input fields")
        Me.ButtonPrinterHeadersClearFields.UseVisualStyleBackColor = True
        '
        'GroupBoxPrinterPreviewHeaders
        '
        Me.GroupBoxPrinterPreviewHeaders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxPrinterPreviewHeaders.AutoSize = True
        Me.GroupBoxPrinterPreviewHeaders.Controls.Add(Me.LabelPrinterPreviewHeaders)
        Me.GroupBoxPrinterPreviewHeaders.Location = New System.Drawing.Point(353, 22)
        Me.GroupBoxPrinterPreviewHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterPreviewHeaders.Name = "GroupBoxPrinterPreviewHeaders"
        Me.GroupBoxPrinterPreviewHeaders.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterPreviewHeaders.Size = New System.Drawing.Size(189, 64)
        Me.GroupBoxPrinterPreviewHeaders.TabIndex = 23
        Me.GroupBoxPrinterPreviewHeaders.TabStop = False
        Me.GroupBoxPrinterPreviewHeaders.Text = "Print Preview"
        '
        'LabelPrinterPreviewHeaders
        '
        Me.LabelPrinterPreviewHeaders.AutoSize = True
        Me.LabelPrinterPreviewHeaders.BackColor = System.Drawing.SystemColors.Window
        Me.LabelPrinterPreviewHeaders.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPrinterPreviewHeaders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPrinterPreviewHeaders.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrinterPreviewHeaders.Location = New System.Drawing.Point(4, 19)
        Me.LabelPrinterPreviewHeaders.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPrinterPreviewHeaders.Name = "LabelPrinterPreviewHeaders"
        Me.LabelPrinterPreviewHeaders.Size = New System.Drawing.Size(2, 19)
        Me.LabelPrinterPreviewHeaders.TabIndex = 22
        '
        'PanelGetSetPrinterHeaders
        '
        Me.PanelGetSetPrinterHeaders.Controls.Add(Me.ButtonGetPrinterHeaders)
        Me.PanelGetSetPrinterHeaders.Controls.Add(Me.ButtonSetPrinterHeaders)
        Me.PanelGetSetPrinterHeaders.Location = New System.Drawing.Point(20, 400)
        Me.PanelGetSetPrinterHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelGetSetPrinterHeaders.Name = "PanelGetSetPrinterHeaders"
        Me.PanelGetSetPrinterHeaders.Size = New System.Drawing.Size(329, 44)
        Me.PanelGetSetPrinterHeaders.TabIndex = 21
        Me.PanelGetSetPrinterHeaders.Visible = False
        '
        'ButtonGetPrinterHeaders
        '
        Me.ButtonGetPrinterHeaders.Location = New System.Drawing.Point(219, 4)
        Me.ButtonGetPrinterHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonGetPrinterHeaders.Name = "ButtonGetPrinterHeaders"
        Me.ButtonGetPrinterHeaders.Size = New System.Drawing.Size(107, 38)
        Me.ButtonGetPrinterHeaders.TabIndex = 1
        Me.ButtonGetPrinterHeaders.Text = "get"
        Me.ButtonGetPrinterHeaders.UseVisualStyleBackColor = True
        '
        'ButtonSetPrinterHeaders
        '
        Me.ButtonSetPrinterHeaders.Location = New System.Drawing.Point(104, 4)
        Me.ButtonSetPrinterHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonSetPrinterHeaders.Name = "ButtonSetPrinterHeaders"
        Me.ButtonSetPrinterHeaders.Size = New System.Drawing.Size(107, 38)
        Me.ButtonSetPrinterHeaders.TabIndex = 0
        Me.ButtonSetPrinterHeaders.Text = "set"
        Me.ButtonSetPrinterHeaders.UseVisualStyleBackColor = True
        '
        'GroupBoxPrinterFooters
        '
        Me.GroupBoxPrinterFooters.Controls.Add(Me.TextBoxPrinterFooter2)
        Me.GroupBoxPrinterFooters.Controls.Add(Me.TextBoxPrinterFooter1)
        Me.GroupBoxPrinterFooters.Location = New System.Drawing.Point(8, 251)
        Me.GroupBoxPrinterFooters.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterFooters.Name = "GroupBoxPrinterFooters"
        Me.GroupBoxPrinterFooters.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterFooters.Size = New System.Drawing.Size(337, 97)
        Me.GroupBoxPrinterFooters.TabIndex = 1
        Me.GroupBoxPrinterFooters.TabStop = False
        Me.GroupBoxPrinterFooters.Text = "Footers"
        '
        'TextBoxPrinterFooter2
        '
        Me.TextBoxPrinterFooter2.Location = New System.Drawing.Point(13, 55)
        Me.TextBoxPrinterFooter2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterFooter2.MaxLength = 32
        Me.TextBoxPrinterFooter2.Name = "TextBoxPrinterFooter2"
        Me.TextBoxPrinterFooter2.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterFooter2.TabIndex = 1
        '
        'TextBoxPrinterFooter1
        '
        Me.TextBoxPrinterFooter1.Location = New System.Drawing.Point(13, 23)
        Me.TextBoxPrinterFooter1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterFooter1.MaxLength = 32
        Me.TextBoxPrinterFooter1.Name = "TextBoxPrinterFooter1"
        Me.TextBoxPrinterFooter1.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterFooter1.TabIndex = 0
        '
        'GroupBoxPrinterHeaders
        '
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader6)
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader5)
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader4)
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader3)
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader2)
        Me.GroupBoxPrinterHeaders.Controls.Add(Me.TextBoxPrinterHeader1)
        Me.GroupBoxPrinterHeaders.Location = New System.Drawing.Point(7, 22)
        Me.GroupBoxPrinterHeaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterHeaders.Name = "GroupBoxPrinterHeaders"
        Me.GroupBoxPrinterHeaders.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxPrinterHeaders.Size = New System.Drawing.Size(339, 222)
        Me.GroupBoxPrinterHeaders.TabIndex = 0
        Me.GroupBoxPrinterHeaders.TabStop = False
        Me.GroupBoxPrinterHeaders.Text = "Headers"
        '
        'TextBoxPrinterHeader6
        '
        Me.TextBoxPrinterHeader6.Location = New System.Drawing.Point(15, 183)
        Me.TextBoxPrinterHeader6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader6.MaxLength = 32
        Me.TextBoxPrinterHeader6.Name = "TextBoxPrinterHeader6"
        Me.TextBoxPrinterHeader6.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader6.TabIndex = 5
        '
        'TextBoxPrinterHeader5
        '
        Me.TextBoxPrinterHeader5.Location = New System.Drawing.Point(15, 151)
        Me.TextBoxPrinterHeader5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader5.MaxLength = 32
        Me.TextBoxPrinterHeader5.Name = "TextBoxPrinterHeader5"
        Me.TextBoxPrinterHeader5.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader5.TabIndex = 4
        '
        'TextBoxPrinterHeader4
        '
        Me.TextBoxPrinterHeader4.Location = New System.Drawing.Point(15, 119)
        Me.TextBoxPrinterHeader4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader4.MaxLength = 32
        Me.TextBoxPrinterHeader4.Name = "TextBoxPrinterHeader4"
        Me.TextBoxPrinterHeader4.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader4.TabIndex = 3
        '
        'TextBoxPrinterHeader3
        '
        Me.TextBoxPrinterHeader3.Location = New System.Drawing.Point(15, 87)
        Me.TextBoxPrinterHeader3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader3.MaxLength = 32
        Me.TextBoxPrinterHeader3.Name = "TextBoxPrinterHeader3"
        Me.TextBoxPrinterHeader3.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader3.TabIndex = 2
        '
        'TextBoxPrinterHeader2
        '
        Me.TextBoxPrinterHeader2.Location = New System.Drawing.Point(15, 55)
        Me.TextBoxPrinterHeader2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader2.MaxLength = 32
        Me.TextBoxPrinterHeader2.Name = "TextBoxPrinterHeader2"
        Me.TextBoxPrinterHeader2.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader2.TabIndex = 1
        '
        'TextBoxPrinterHeader1
        '
        Me.TextBoxPrinterHeader1.Location = New System.Drawing.Point(15, 23)
        Me.TextBoxPrinterHeader1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPrinterHeader1.MaxLength = 32
        Me.TextBoxPrinterHeader1.Name = "TextBoxPrinterHeader1"
        Me.TextBoxPrinterHeader1.Size = New System.Drawing.Size(311, 22)
        Me.TextBoxPrinterHeader1.TabIndex = 0
        '
        'TabPageReaderSettingsOutputFormat
        '
        Me.TabPageReaderSettingsOutputFormat.Controls.Add(Me.GroupBoxOutputFormatSettings)
        Me.TabPageReaderSettingsOutputFormat.Controls.Add(Me.GroupBoxCustomFormatExample)
        Me.TabPageReaderSettingsOutputFormat.Controls.Add(Me.FlowLayoutPanelOutputFormat)
        Me.TabPageReaderSettingsOutputFormat.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReaderSettingsOutputFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettingsOutputFormat.Name = "TabPageReaderSettingsOutputFormat"
        Me.TabPageReaderSettingsOutputFormat.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderSettingsOutputFormat.Size = New System.Drawing.Size(937, 504)
        Me.TabPageReaderSettingsOutputFormat.TabIndex = 19
        Me.TabPageReaderSettingsOutputFormat.Text = "Output Format"
        Me.TabPageReaderSettingsOutputFormat.UseVisualStyleBackColor = True
        '
        'GroupBoxOutputFormatSettings
        '
        Me.GroupBoxOutputFormatSettings.Controls.Add(Me.TabControlOutputFormatSettings)
        Me.GroupBoxOutputFormatSettings.Location = New System.Drawing.Point(13, 143)
        Me.GroupBoxOutputFormatSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxOutputFormatSettings.Name = "GroupBoxOutputFormatSettings"
        Me.GroupBoxOutputFormatSettings.Padding = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.GroupBoxOutputFormatSettings.Size = New System.Drawing.Size(772, 353)
        Me.GroupBoxOutputFormatSettings.TabIndex = 31
        Me.GroupBoxOutputFormatSettings.TabStop = False
        Me.GroupBoxOutputFormatSettings.Text = "Settings"
        '
        'TabControlOutputFormatSettings
        '
        Me.TabControlOutputFormatSettings.Controls.Add(Me.TabPageCustomFormatSettings)
        Me.TabControlOutputFormatSettings.Controls.Add(Me.TabPageIso24631Settings)
        Me.TabControlOutputFormatSettings.Controls.Add(Me.TabPageNoSettings)
        Me.TabControlOutputFormatSettings.Controls.Add(Me.TabPageSettingsNotAvailable)
        Me.TabControlOutputFormatSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlOutputFormatSettings.Location = New System.Drawing.Point(3, 15)
        Me.TabControlOutputFormatSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlOutputFormatSettings.Name = "TabControlOutputFormatSettings"
        Me.TabControlOutputFormatSettings.Padding = New System.Drawing.Point(3, 0)
        Me.TabControlOutputFormatSettings.SelectedIndex = 0
        Me.TabControlOutputFormatSettings.Size = New System.Drawing.Size(766, 336)
        Me.TabControlOutputFormatSettings.TabIndex = 30
        '
        'TabPageCustomFormatSettings
        '
        Me.TabPageCustomFormatSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabPageCustomFormatSettings.Controls.Add(Me.GroupBoxCustomFormatOptions)
        Me.TabPageCustomFormatSettings.Controls.Add(Me.GroupBoxCustomFormatData)
        Me.TabPageCustomFormatSettings.Location = New System.Drawing.Point(4, 23)
        Me.TabPageCustomFormatSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageCustomFormatSettings.Name = "TabPageCustomFormatSettings"
        Me.TabPageCustomFormatSettings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageCustomFormatSettings.Size = New System.Drawing.Size(758, 309)
        Me.TabPageCustomFormatSettings.TabIndex = 0
        Me.TabPageCustomFormatSettings.Text = "Custom format settings"
        Me.TabPageCustomFormatSettings.UseVisualStyleBackColor = True
        '
        'GroupBoxCustomFormatOptions
        '
        Me.GroupBoxCustomFormatOptions.Controls.Add(Me.GroupBoxCustomFormatIdCode)
        Me.GroupBoxCustomFormatOptions.Controls.Add(Me.GroupBoxCustomFormatNumberFormat)
        Me.GroupBoxCustomFormatOptions.Controls.Add(Me.GroupBoxCustomFormatFieldDelimiter)
        Me.GroupBoxCustomFormatOptions.Location = New System.Drawing.Point(420, 0)
        Me.GroupBoxCustomFormatOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatOptions.Name = "GroupBoxCustomFormatOptions"
        Me.GroupBoxCustomFormatOptions.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatOptions.Size = New System.Drawing.Size(324, 278)
        Me.GroupBoxCustomFormatOptions.TabIndex = 1
        Me.GroupBoxCustomFormatOptions.TabStop = False
        Me.GroupBoxCustomFormatOptions.Text = "Options"
        '
        'GroupBoxCustomFormatIdCode
        '
        Me.GroupBoxCustomFormatIdCode.Controls.Add(Me.rbCustomFormatICodeFormatted)
        Me.GroupBoxCustomFormatIdCode.Controls.Add(Me.rbCustomFormatICodeUnformatted)
        Me.GroupBoxCustomFormatIdCode.Location = New System.Drawing.Point(13, 18)
        Me.GroupBoxCustomFormatIdCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatIdCode.Name = "GroupBoxCustomFormatIdCode"
        Me.GroupBoxCustomFormatIdCode.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatIdCode.Size = New System.Drawing.Size(299, 52)
        Me.GroupBoxCustomFormatIdCode.TabIndex = 0
        Me.GroupBoxCustomFormatIdCode.TabStop = False
        Me.GroupBoxCustomFormatIdCode.Text = "&ID Code"
        '
        'rbCustomFormatICodeFormatted
        '
        Me.rbCustomFormatICodeFormatted.AutoSize = True
        Me.rbCustomFormatICodeFormatted.Location = New System.Drawing.Point(15, 21)
        Me.rbCustomFormatICodeFormatted.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatICodeFormatted.Name = "rbCustomFormatICodeFormatted"
        Me.rbCustomFormatICodeFormatted.Size = New System.Drawing.Size(93, 21)
        Me.rbCustomFormatICodeFormatted.TabIndex = 0
        Me.rbCustomFormatICodeFormatted.TabStop = True
        Me.rbCustomFormatICodeFormatted.Text = "Formatted"
        Me.rbCustomFormatICodeFormatted.UseVisualStyleBackColor = True
        '
        'rbCustomFormatICodeUnformatted
        '
        Me.rbCustomFormatICodeUnformatted.AutoSize = True
        Me.rbCustomFormatICodeUnformatted.Location = New System.Drawing.Point(161, 21)
        Me.rbCustomFormatICodeUnformatted.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatICodeUnformatted.Name = "rbCustomFormatICodeUnformatted"
        Me.rbCustomFormatICodeUnformatted.Size = New System.Drawing.Size(107, 21)
        Me.rbCustomFormatICodeUnformatted.TabIndex = 1
        Me.rbCustomFormatICodeUnformatted.TabStop = True
        Me.rbCustomFormatICodeUnformatted.Text = "Unformatted"
        Me.rbCustomFormatICodeUnformatted.UseVisualStyleBackColor = True
        '
        'GroupBoxCustomFormatNumberFormat
        '
        Me.GroupBoxCustomFormatNumberFormat.Controls.Add(Me.rbCustomFormatNumberFormatDecimal)
        Me.GroupBoxCustomFormatNumberFormat.Controls.Add(Me.rbCustomFormatNumberFormatHex)
        Me.GroupBoxCustomFormatNumberFormat.Controls.Add(Me.CheckBoxCustomFormatLeadingZeros)
        Me.GroupBoxCustomFormatNumberFormat.Location = New System.Drawing.Point(13, 69)
        Me.GroupBoxCustomFormatNumberFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatNumberFormat.Name = "GroupBoxCustomFormatNumberFormat"
        Me.GroupBoxCustomFormatNumberFormat.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatNumberFormat.Size = New System.Drawing.Size(299, 81)
        Me.GroupBoxCustomFormatNumberFormat.TabIndex = 1
        Me.GroupBoxCustomFormatNumberFormat.TabStop = False
        Me.GroupBoxCustomFormatNumberFormat.Text = "&Number Format"
        '
        'rbCustomFormatNumberFormatDecimal
        '
        Me.rbCustomFormatNumberFormatDecimal.AutoSize = True
        Me.rbCustomFormatNumberFormatDecimal.Location = New System.Drawing.Point(15, 18)
        Me.rbCustomFormatNumberFormatDecimal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatNumberFormatDecimal.Name = "rbCustomFormatNumberFormatDecimal"
        Me.rbCustomFormatNumberFormatDecimal.Size = New System.Drawing.Size(79, 21)
        Me.rbCustomFormatNumberFormatDecimal.TabIndex = 0
        Me.rbCustomFormatNumberFormatDecimal.TabStop = True
        Me.rbCustomFormatNumberFormatDecimal.Text = "Decimal"
        Me.rbCustomFormatNumberFormatDecimal.UseVisualStyleBackColor = True
        '
        'rbCustomFormatNumberFormatHex
        '
        Me.rbCustomFormatNumberFormatHex.AutoSize = True
        Me.rbCustomFormatNumberFormatHex.Location = New System.Drawing.Point(161, 18)
        Me.rbCustomFormatNumberFormatHex.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatNumberFormatHex.Name = "rbCustomFormatNumberFormatHex"
        Me.rbCustomFormatNumberFormatHex.Size = New System.Drawing.Size(53, 21)
        Me.rbCustomFormatNumberFormatHex.TabIndex = 1
        Me.rbCustomFormatNumberFormatHex.TabStop = True
        Me.rbCustomFormatNumberFormatHex.Text = "Hex"
        Me.rbCustomFormatNumberFormatHex.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatLeadingZeros
        '
        Me.CheckBoxCustomFormatLeadingZeros.AutoSize = True
        Me.CheckBoxCustomFormatLeadingZeros.Location = New System.Drawing.Point(15, 53)
        Me.CheckBoxCustomFormatLeadingZeros.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatLeadingZeros.Name = "CheckBoxCustomFormatLeadingZeros"
        Me.CheckBoxCustomFormatLeadingZeros.Size = New System.Drawing.Size(122, 21)
        Me.CheckBoxCustomFormatLeadingZeros.TabIndex = 2
        Me.CheckBoxCustomFormatLeadingZeros.Text = "Leading Zeros"
        Me.CheckBoxCustomFormatLeadingZeros.UseVisualStyleBackColor = True
        '
        'GroupBoxCustomFormatFieldDelimiter
        '
        Me.GroupBoxCustomFormatFieldDelimiter.Controls.Add(Me.ComboBoxCustomFormatFieldDelimiter)
        Me.GroupBoxCustomFormatFieldDelimiter.Location = New System.Drawing.Point(13, 193)
        Me.GroupBoxCustomFormatFieldDelimiter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatFieldDelimiter.Name = "GroupBoxCustomFormatFieldDelimiter"
        Me.GroupBoxCustomFormatFieldDelimiter.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatFieldDelimiter.Size = New System.Drawing.Size(299, 52)
        Me.GroupBoxCustomFormatFieldDelimiter.TabIndex = 2
        Me.GroupBoxCustomFormatFieldDelimiter.TabStop = False
        Me.GroupBoxCustomFormatFieldDelimiter.Text = "Field De&limiter"
        '
        'ComboBoxCustomFormatFieldDelimiter
        '
        Me.ComboBoxCustomFormatFieldDelimiter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCustomFormatFieldDelimiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCustomFormatFieldDelimiter.FormattingEnabled = True
        Me.ComboBoxCustomFormatFieldDelimiter.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxCustomFormatFieldDelimiter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxCustomFormatFieldDelimiter.Name = "ComboBoxCustomFormatFieldDelimiter"
        Me.ComboBoxCustomFormatFieldDelimiter.Size = New System.Drawing.Size(263, 25)
        Me.ComboBoxCustomFormatFieldDelimiter.TabIndex = 0
        '
        'GroupBoxCustomFormatData
        '
        Me.GroupBoxCustomFormatData.Controls.Add(Me.GroupBoxCustomFormatInitialCharacter)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.GroupBoxCustomFormatTagType)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatUserCode)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.GroupBoxCustomFormatCountryCodeFormat)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatRetaggingCounter)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatReservedField)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatAnimalFlag)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatTime)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatDate)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatCommandPrompt)
        Me.GroupBoxCustomFormatData.Controls.Add(Me.CheckBoxCustomFormatDataBlockFlag)
        Me.GroupBoxCustomFormatData.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxCustomFormatData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatData.Name = "GroupBoxCustomFormatData"
        Me.GroupBoxCustomFormatData.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatData.Size = New System.Drawing.Size(420, 278)
        Me.GroupBoxCustomFormatData.TabIndex = 0
        Me.GroupBoxCustomFormatData.TabStop = False
        Me.GroupBoxCustomFormatData.Text = "Data to send"
        '
        'GroupBoxCustomFormatInitialCharacter
        '
        Me.GroupBoxCustomFormatInitialCharacter.Controls.Add(Me.ComboBoxCustomFormatInitialCharacter)
        Me.GroupBoxCustomFormatInitialCharacter.Location = New System.Drawing.Point(167, 18)
        Me.GroupBoxCustomFormatInitialCharacter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatInitialCharacter.Name = "GroupBoxCustomFormatInitialCharacter"
        Me.GroupBoxCustomFormatInitialCharacter.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatInitialCharacter.Size = New System.Drawing.Size(245, 52)
        Me.GroupBoxCustomFormatInitialCharacter.TabIndex = 1
        Me.GroupBoxCustomFormatInitialCharacter.TabStop = False
        Me.GroupBoxCustomFormatInitialCharacter.Text = "&Initial Character"
        '
        'ComboBoxCustomFormatInitialCharacter
        '
        Me.ComboBoxCustomFormatInitialCharacter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCustomFormatInitialCharacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCustomFormatInitialCharacter.FormattingEnabled = True
        Me.ComboBoxCustomFormatInitialCharacter.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxCustomFormatInitialCharacter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxCustomFormatInitialCharacter.Name = "ComboBoxCustomFormatInitialCharacter"
        Me.ComboBoxCustomFormatInitialCharacter.Size = New System.Drawing.Size(228, 25)
        Me.ComboBoxCustomFormatInitialCharacter.TabIndex = 0
        '
        'GroupBoxCustomFormatTagType
        '
        Me.GroupBoxCustomFormatTagType.Controls.Add(Me.rbCustomFormatTagTypeTiris)
        Me.GroupBoxCustomFormatTagType.Controls.Add(Me.rbCustomFormatTagTypeNone)
        Me.GroupBoxCustomFormatTagType.Controls.Add(Me.rbCustomFormatTagTypeAllflex)
        Me.GroupBoxCustomFormatTagType.Location = New System.Drawing.Point(5, 69)
        Me.GroupBoxCustomFormatTagType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatTagType.Name = "GroupBoxCustomFormatTagType"
        Me.GroupBoxCustomFormatTagType.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatTagType.Size = New System.Drawing.Size(407, 52)
        Me.GroupBoxCustomFormatTagType.TabIndex = 2
        Me.GroupBoxCustomFormatTagType.TabStop = False
        Me.GroupBoxCustomFormatTagType.Text = "Tag &Type"
        '
        'rbCustomFormatTagTypeTiris
        '
        Me.rbCustomFormatTagTypeTiris.AutoSize = True
        Me.rbCustomFormatTagTypeTiris.Location = New System.Drawing.Point(220, 18)
        Me.rbCustomFormatTagTypeTiris.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatTagTypeTiris.Name = "rbCustomFormatTagTypeTiris"
        Me.rbCustomFormatTagTypeTiris.Size = New System.Drawing.Size(91, 21)
        Me.rbCustomFormatTagTypeTiris.TabIndex = 2
        Me.rbCustomFormatTagTypeTiris.TabStop = True
        Me.rbCustomFormatTagTypeTiris.Text = "Tiris Style"
        Me.rbCustomFormatTagTypeTiris.UseVisualStyleBackColor = True
        '
        'rbCustomFormatTagTypeNone
        '
        Me.rbCustomFormatTagTypeNone.AutoSize = True
        Me.rbCustomFormatTagTypeNone.Location = New System.Drawing.Point(5, 18)
        Me.rbCustomFormatTagTypeNone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatTagTypeNone.Name = "rbCustomFormatTagTypeNone"
        Me.rbCustomFormatTagTypeNone.Size = New System.Drawing.Size(63, 21)
        Me.rbCustomFormatTagTypeNone.TabIndex = 0
        Me.rbCustomFormatTagTypeNone.TabStop = True
        Me.rbCustomFormatTagTypeNone.Text = "None"
        Me.rbCustomFormatTagTypeNone.UseVisualStyleBackColor = True
        '
        'rbCustomFormatTagTypeAllflex
        '
        Me.rbCustomFormatTagTypeAllflex.AutoSize = True
        Me.rbCustomFormatTagTypeAllflex.Location = New System.Drawing.Point(107, 18)
        Me.rbCustomFormatTagTypeAllflex.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatTagTypeAllflex.Name = "rbCustomFormatTagTypeAllflex"
        Me.rbCustomFormatTagTypeAllflex.Size = New System.Drawing.Size(100, 21)
        Me.rbCustomFormatTagTypeAllflex.TabIndex = 1
        Me.rbCustomFormatTagTypeAllflex.TabStop = True
        Me.rbCustomFormatTagTypeAllflex.Text = "Allflex Style"
        Me.rbCustomFormatTagTypeAllflex.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatUserCode
        '
        Me.CheckBoxCustomFormatUserCode.AutoSize = True
        Me.CheckBoxCustomFormatUserCode.Location = New System.Drawing.Point(11, 166)
        Me.CheckBoxCustomFormatUserCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatUserCode.Name = "CheckBoxCustomFormatUserCode"
        Me.CheckBoxCustomFormatUserCode.Size = New System.Drawing.Size(97, 21)
        Me.CheckBoxCustomFormatUserCode.TabIndex = 6
        Me.CheckBoxCustomFormatUserCode.Text = "User Code"
        Me.CheckBoxCustomFormatUserCode.UseVisualStyleBackColor = True
        '
        'GroupBoxCustomFormatCountryCodeFormat
        '
        Me.GroupBoxCustomFormatCountryCodeFormat.Controls.Add(Me.rbCustomFormatCountryCodeNone)
        Me.GroupBoxCustomFormatCountryCodeFormat.Controls.Add(Me.rbCustomFormatCountryCodeNumeric)
        Me.GroupBoxCustomFormatCountryCodeFormat.Controls.Add(Me.rbCustomFormatCountryCodeAlfaNumeric)
        Me.GroupBoxCustomFormatCountryCodeFormat.Location = New System.Drawing.Point(5, 193)
        Me.GroupBoxCustomFormatCountryCodeFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatCountryCodeFormat.Name = "GroupBoxCustomFormatCountryCodeFormat"
        Me.GroupBoxCustomFormatCountryCodeFormat.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatCountryCodeFormat.Size = New System.Drawing.Size(407, 52)
        Me.GroupBoxCustomFormatCountryCodeFormat.TabIndex = 8
        Me.GroupBoxCustomFormatCountryCodeFormat.TabStop = False
        Me.GroupBoxCustomFormatCountryCodeFormat.Text = "&Country Code"
        '
        'rbCustomFormatCountryCodeNone
        '
        Me.rbCustomFormatCountryCodeNone.AutoSize = True
        Me.rbCustomFormatCountryCodeNone.Location = New System.Drawing.Point(5, 17)
        Me.rbCustomFormatCountryCodeNone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatCountryCodeNone.Name = "rbCustomFormatCountryCodeNone"
        Me.rbCustomFormatCountryCodeNone.Size = New System.Drawing.Size(63, 21)
        Me.rbCustomFormatCountryCodeNone.TabIndex = 0
        Me.rbCustomFormatCountryCodeNone.TabStop = True
        Me.rbCustomFormatCountryCodeNone.Text = "None"
        Me.rbCustomFormatCountryCodeNone.UseVisualStyleBackColor = True
        '
        'rbCustomFormatCountryCodeNumeric
        '
        Me.rbCustomFormatCountryCodeNumeric.AutoSize = True
        Me.rbCustomFormatCountryCodeNumeric.Location = New System.Drawing.Point(107, 17)
        Me.rbCustomFormatCountryCodeNumeric.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatCountryCodeNumeric.Name = "rbCustomFormatCountryCodeNumeric"
        Me.rbCustomFormatCountryCodeNumeric.Size = New System.Drawing.Size(81, 21)
        Me.rbCustomFormatCountryCodeNumeric.TabIndex = 1
        Me.rbCustomFormatCountryCodeNumeric.TabStop = True
        Me.rbCustomFormatCountryCodeNumeric.Text = "Numeric"
        Me.rbCustomFormatCountryCodeNumeric.UseVisualStyleBackColor = True
        '
        'rbCustomFormatCountryCodeAlfaNumeric
        '
        Me.rbCustomFormatCountryCodeAlfaNumeric.AutoSize = True
        Me.rbCustomFormatCountryCodeAlfaNumeric.Location = New System.Drawing.Point(220, 17)
        Me.rbCustomFormatCountryCodeAlfaNumeric.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbCustomFormatCountryCodeAlfaNumeric.Name = "rbCustomFormatCountryCodeAlfaNumeric"
        Me.rbCustomFormatCountryCodeAlfaNumeric.Size = New System.Drawing.Size(115, 21)
        Me.rbCustomFormatCountryCodeAlfaNumeric.TabIndex = 2
        Me.rbCustomFormatCountryCodeAlfaNumeric.TabStop = True
        Me.rbCustomFormatCountryCodeAlfaNumeric.Text = "Alphanumeric"
        Me.rbCustomFormatCountryCodeAlfaNumeric.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatRetaggingCounter
        '
        Me.CheckBoxCustomFormatRetaggingCounter.AutoSize = True
        Me.CheckBoxCustomFormatRetaggingCounter.Location = New System.Drawing.Point(225, 145)
        Me.CheckBoxCustomFormatRetaggingCounter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatRetaggingCounter.Name = "CheckBoxCustomFormatRetaggingCounter"
        Me.CheckBoxCustomFormatRetaggingCounter.Size = New System.Drawing.Size(149, 21)
        Me.CheckBoxCustomFormatRetaggingCounter.TabIndex = 5
        Me.CheckBoxCustomFormatRetaggingCounter.Text = "Retagging Counter"
        Me.CheckBoxCustomFormatRetaggingCounter.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatReservedField
        '
        Me.CheckBoxCustomFormatReservedField.AutoSize = True
        Me.CheckBoxCustomFormatReservedField.Location = New System.Drawing.Point(11, 145)
        Me.CheckBoxCustomFormatReservedField.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatReservedField.Name = "CheckBoxCustomFormatReservedField"
        Me.CheckBoxCustomFormatReservedField.Size = New System.Drawing.Size(125, 21)
        Me.CheckBoxCustomFormatReservedField.TabIndex = 4
        Me.CheckBoxCustomFormatReservedField.Text = "Reserved Field"
        Me.CheckBoxCustomFormatReservedField.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatAnimalFlag
        '
        Me.CheckBoxCustomFormatAnimalFlag.AutoSize = True
        Me.CheckBoxCustomFormatAnimalFlag.Location = New System.Drawing.Point(11, 124)
        Me.CheckBoxCustomFormatAnimalFlag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatAnimalFlag.Name = "CheckBoxCustomFormatAnimalFlag"
        Me.CheckBoxCustomFormatAnimalFlag.Size = New System.Drawing.Size(103, 21)
        Me.CheckBoxCustomFormatAnimalFlag.TabIndex = 3
        Me.CheckBoxCustomFormatAnimalFlag.Text = "Animal Flag"
        Me.CheckBoxCustomFormatAnimalFlag.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatTime
        '
        Me.CheckBoxCustomFormatTime.AutoSize = True
        Me.CheckBoxCustomFormatTime.Location = New System.Drawing.Point(225, 249)
        Me.CheckBoxCustomFormatTime.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatTime.Name = "CheckBoxCustomFormatTime"
        Me.CheckBoxCustomFormatTime.Size = New System.Drawing.Size(61, 21)
        Me.CheckBoxCustomFormatTime.TabIndex = 10
        Me.CheckBoxCustomFormatTime.Text = "Time"
        Me.CheckBoxCustomFormatTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatDate
        '
        Me.CheckBoxCustomFormatDate.AutoSize = True
        Me.CheckBoxCustomFormatDate.Location = New System.Drawing.Point(11, 249)
        Me.CheckBoxCustomFormatDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatDate.Name = "CheckBoxCustomFormatDate"
        Me.CheckBoxCustomFormatDate.Size = New System.Drawing.Size(60, 21)
        Me.CheckBoxCustomFormatDate.TabIndex = 9
        Me.CheckBoxCustomFormatDate.Text = "Date"
        Me.CheckBoxCustomFormatDate.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatCommandPrompt
        '
        Me.CheckBoxCustomFormatCommandPrompt.AutoSize = True
        Me.CheckBoxCustomFormatCommandPrompt.Location = New System.Drawing.Point(11, 34)
        Me.CheckBoxCustomFormatCommandPrompt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatCommandPrompt.Name = "CheckBoxCustomFormatCommandPrompt"
        Me.CheckBoxCustomFormatCommandPrompt.Size = New System.Drawing.Size(142, 21)
        Me.CheckBoxCustomFormatCommandPrompt.TabIndex = 0
        Me.CheckBoxCustomFormatCommandPrompt.Text = "Command Prompt"
        Me.CheckBoxCustomFormatCommandPrompt.UseVisualStyleBackColor = True
        '
        'CheckBoxCustomFormatDataBlockFlag
        '
        Me.CheckBoxCustomFormatDataBlockFlag.AutoSize = True
        Me.CheckBoxCustomFormatDataBlockFlag.Location = New System.Drawing.Point(225, 166)
        Me.CheckBoxCustomFormatDataBlockFlag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBoxCustomFormatDataBlockFlag.Name = "CheckBoxCustomFormatDataBlockFlag"
        Me.CheckBoxCustomFormatDataBlockFlag.Size = New System.Drawing.Size(129, 21)
        Me.CheckBoxCustomFormatDataBlockFlag.TabIndex = 7
        Me.CheckBoxCustomFormatDataBlockFlag.Text = "Data Block Flag"
        Me.CheckBoxCustomFormatDataBlockFlag.UseVisualStyleBackColor = True
        '
        'TabPageIso24631Settings
        '
        Me.TabPageIso24631Settings.BackColor = System.Drawing.Color.Transparent
        Me.TabPageIso24631Settings.Controls.Add(Me.GroupBoxIso24631Start)
        Me.TabPageIso24631Settings.Location = New System.Drawing.Point(4, 23)
        Me.TabPageIso24631Settings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageIso24631Settings.Name = "TabPageIso24631Settings"
        Me.TabPageIso24631Settings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageIso24631Settings.Size = New System.Drawing.Size(758, 309)
        Me.TabPageIso24631Settings.TabIndex = 1
        Me.TabPageIso24631Settings.Text = "ISO 24631 Settings"
        Me.TabPageIso24631Settings.UseVisualStyleBackColor = True
        '
        'GroupBoxIso24631Start
        '
        Me.GroupBoxIso24631Start.Controls.Add(Me.ComboBoxIso24631Start)
        Me.GroupBoxIso24631Start.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxIso24631Start.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxIso24631Start.Name = "GroupBoxIso24631Start"
        Me.GroupBoxIso24631Start.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxIso24631Start.Size = New System.Drawing.Size(245, 52)
        Me.GroupBoxIso24631Start.TabIndex = 30
        Me.GroupBoxIso24631Start.TabStop = False
        Me.GroupBoxIso24631Start.Text = "&Start Character"
        '
        'ComboBoxIso24631Start
        '
        Me.ComboBoxIso24631Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIso24631Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxIso24631Start.FormattingEnabled = True
        Me.ComboBoxIso24631Start.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxIso24631Start.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxIso24631Start.Name = "ComboBoxIso24631Start"
        Me.ComboBoxIso24631Start.Size = New System.Drawing.Size(228, 25)
        Me.ComboBoxIso24631Start.TabIndex = 0
        '
        'TabPageNoSettings
        '
        Me.TabPageNoSettings.Controls.Add(Me.LabelNoSettings)
        Me.TabPageNoSettings.Location = New System.Drawing.Point(4, 23)
        Me.TabPageNoSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageNoSettings.Name = "TabPageNoSettings"
        Me.TabPageNoSettings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageNoSettings.Size = New System.Drawing.Size(758, 309)
        Me.TabPageNoSettings.TabIndex = 2
        Me.TabPageNoSettings.Text = "no settings"
        Me.TabPageNoSettings.UseVisualStyleBackColor = True
        '
        'LabelNoSettings
        '
        Me.LabelNoSettings.Location = New System.Drawing.Point(8, 142)
        Me.LabelNoSettings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelNoSettings.Name = "LabelNoSettings"
        Me.LabelNoSettings.Size = New System.Drawing.Size(740, 22)
        Me.LabelNoSettings.TabIndex = 0
        Me.LabelNoSettings.Text = "nothing to configure for this format"
        Me.LabelNoSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageSettingsNotAvailable
        '
        Me.TabPageSettingsNotAvailable.Controls.Add(Me.LabelSettingNotAvailable)
        Me.TabPageSettingsNotAvailable.Location = New System.Drawing.Point(4, 23)
        Me.TabPageSettingsNotAvailable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageSettingsNotAvailable.Name = "TabPageSettingsNotAvailable"
        Me.TabPageSettingsNotAvailable.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageSettingsNotAvailable.Size = New System.Drawing.Size(758, 309)
        Me.TabPageSettingsNotAvailable.TabIndex = 3
        Me.TabPageSettingsNotAvailable.Text = "not available"
        Me.TabPageSettingsNotAvailable.UseVisualStyleBackColor = True
        '
        'LabelSettingNotAvailable
        '
        Me.LabelSettingNotAvailable.Location = New System.Drawing.Point(8, 142)
        Me.LabelSettingNotAvailable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSettingNotAvailable.Name = "LabelSettingNotAvailable"
        Me.LabelSettingNotAvailable.Size = New System.Drawing.Size(740, 22)
        Me.LabelSettingNotAvailable.TabIndex = 1
        Me.LabelSettingNotAvailable.Text = "settings not available for connected device"
        Me.LabelSettingNotAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxCustomFormatExample
        '
        Me.GroupBoxCustomFormatExample.Controls.Add(Me.LabelCustomFormatExample)
        Me.GroupBoxCustomFormatExample.Location = New System.Drawing.Point(11, 81)
        Me.GroupBoxCustomFormatExample.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatExample.Name = "GroupBoxCustomFormatExample"
        Me.GroupBoxCustomFormatExample.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxCustomFormatExample.Size = New System.Drawing.Size(772, 57)
        Me.GroupBoxCustomFormatExample.TabIndex = 1
        Me.GroupBoxCustomFormatExample.TabStop = False
        Me.GroupBoxCustomFormatExample.Text = "Example output"
        '
        'LabelCustomFormatExample
        '
        Me.LabelCustomFormatExample.AutoEllipsis = True
        Me.LabelCustomFormatExample.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCustomFormatExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCustomFormatExample.Location = New System.Drawing.Point(4, 19)
        Me.LabelCustomFormatExample.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCustomFormatExample.Name = "LabelCustomFormatExample"
        Me.LabelCustomFormatExample.Size = New System.Drawing.Size(764, 34)
        Me.LabelCustomFormatExample.TabIndex = 0
        Me.LabelCustomFormatExample.Text = "example"
        '
        'FlowLayoutPanelOutputFormat
        '
        Me.FlowLayoutPanelOutputFormat.AutoScroll = True
        Me.FlowLayoutPanelOutputFormat.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelOutputFormat.Location = New System.Drawing.Point(8, 0)
        Me.FlowLayoutPanelOutputFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelOutputFormat.Name = "FlowLayoutPanelOutputFormat"
        Me.FlowLayoutPanelOutputFormat.Size = New System.Drawing.Size(213, 74)
        Me.FlowLayoutPanelOutputFormat.TabIndex = 0
        '
        'TabPageReaderQuickMenu
        '
        Me.TabPageReaderQuickMenu.Controls.Add(Me.PanelQuickMenuConfig)
        Me.TabPageReaderQuickMenu.Location = New System.Drawing.Point(4, 25)
        Me.TabPageReaderQuickMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageReaderQuickMenu.Name = "TabPageReaderQuickMenu"
        Me.TabPageReaderQuickMenu.Size = New System.Drawing.Size(937, 504)
        Me.TabPageReaderQuickMenu.TabIndex = 7
        Me.TabPageReaderQuickMenu.Text = "Quick Menu"
        Me.TabPageReaderQuickMenu.UseVisualStyleBackColor = True
        '
        'PanelQuickMenuConfig
        '
        Me.PanelQuickMenuConfig.Controls.Add(Me.PanelGetSetQuickMenu)
        Me.PanelQuickMenuConfig.Controls.Add(Me.LabelQuickMenuCustomCaption)
        Me.PanelQuickMenuConfig.Controls.Add(Me.LabelHeadQuickMenu)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText11)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText10)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText9)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText8)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText7)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText6)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText5)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText4)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText3)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText2)
        Me.PanelQuickMenuConfig.Controls.Add(Me.UcComboText1)
        Me.PanelQuickMenuConfig.Location = New System.Drawing.Point(1, 1)
        Me.PanelQuickMenuConfig.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelQuickMenuConfig.Name = "PanelQuickMenuConfig"
        Me.PanelQuickMenuConfig.Size = New System.Drawing.Size(680, 406)
        Me.PanelQuickMenuConfig.TabIndex = 5
        '
        'PanelGetSetQuickMenu
        '
        Me.PanelGetSetQuickMenu.Controls.Add(Me.ButtonGetConfigQuickMenu)
        Me.PanelGetSetQuickMenu.Controls.Add(Me.ButtonSetConfigQuickMenu)
        Me.PanelGetSetQuickMenu.Location = New System.Drawing.Point(555, 194)
        Me.PanelGetSetQuickMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelGetSetQuickMenu.Name = "PanelGetSetQuickMenu"
        Me.PanelGetSetQuickMenu.Size = New System.Drawing.Size(119, 91)
        Me.PanelGetSetQuickMenu.TabIndex = 6
        '
        'ButtonGetConfigQuickMenu
        '
        Me.ButtonGetConfigQuickMenu.Location = New System.Drawing.Point(4, 47)
        Me.ButtonGetConfigQuickMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonGetConfigQuickMenu.Name = "ButtonGetConfigQuickMenu"
        Me.ButtonGetConfigQuickMenu.Size = New System.Drawing.Size(107, 38)
        Me.ButtonGetConfigQuickMenu.TabIndex = 0
        Me.ButtonGetConfigQuickMenu.Text = "get"
        Me.ButtonGetConfigQuickMenu.UseVisualStyleBackColor = True
        '
        'ButtonSetConfigQuickMenu
        '
        Me.ButtonSetConfigQuickMenu.Location = New System.Drawing.Point(4, 5)
        Me.ButtonSetConfigQuickMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonSetConfigQuickMenu.Name = "ButtonSetConfigQuickMenu"
        Me.ButtonSetConfigQuickMenu.Size = New System.Drawing.Size(107, 38)
        Me.ButtonSetConfigQuickMenu.TabIndex = 1
        Me.ButtonSetConfigQuickMenu.Text = "set"
        Me.ButtonSetConfigQuickMenu.UseVisualStyleBackColor = True
        '
        'LabelQuickMenuCustomCaption
        '
        Me.LabelQuickMenuCustomCaption.AutoSize = True
        Me.LabelQuickMenuCustomCaption.Location = New System.Drawing.Point(329, 6)
        Me.LabelQuickMenuCustomCaption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelQuickMenuCustomCaption.Name = "LabelQuickMenuCustomCaption"
        Me.LabelQuickMenuCustomCaption.Size = New System.Drawing.Size(105, 17)
        Me.LabelQuickMenuCustomCaption.TabIndex = 16
        Me.LabelQuickMenuCustomCaption.Text = "Custom caption"
        '
        'LabelHeadQuickMenu
        '
        Me.LabelHeadQuickMenu.AutoSize = True
        Me.LabelHeadQuickMenu.Location = New System.Drawing.Point(100, 6)
        Me.LabelHeadQuickMenu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelHeadQuickMenu.Name = "LabelHeadQuickMenu"
        Me.LabelHeadQuickMenu.Size = New System.Drawing.Size(43, 17)
        Me.LabelHeadQuickMenu.TabIndex = 15
        Me.LabelHeadQuickMenu.Text = "Menu"
        '
        'TabPageBluetooth
        '
        Me.TabPageBluetooth.Controls.Add(Me.FlowLayoutPanelBluetooth)
        Me.TabPageBluetooth.Location = New System.Drawing.Point(4, 25)
        Me.TabPageBluetooth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageBluetooth.Name = "TabPageBluetooth"
        Me.TabPageBluetooth.Size = New System.Drawing.Size(937, 504)
        Me.TabPageBluetooth.TabIndex = 14
        Me.TabPageBluetooth.Text = "Bluetooth"
        Me.TabPageBluetooth.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelBluetooth
        '
        Me.FlowLayoutPanelBluetooth.AutoScroll = True
        Me.FlowLayoutPanelBluetooth.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelBluetooth.Location = New System.Drawing.Point(60, 25)
        Me.FlowLayoutPanelBluetooth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelBluetooth.Name = "FlowLayoutPanelBluetooth"
        Me.FlowLayoutPanelBluetooth.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelBluetooth.TabIndex = 1
        '
        'TabPageWlan
        '
        Me.TabPageWlan.Controls.Add(Me.FlowLayoutPanelWlan)
        Me.TabPageWlan.Location = New System.Drawing.Point(4, 25)
        Me.TabPageWlan.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageWlan.Name = "TabPageWlan"
        Me.TabPageWlan.Size = New System.Drawing.Size(937, 504)
        Me.TabPageWlan.TabIndex = 16
        Me.TabPageWlan.Text = "WLAN"
        Me.TabPageWlan.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelWlan
        '
        Me.FlowLayoutPanelWlan.AutoScroll = True
        Me.FlowLayoutPanelWlan.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelWlan.Location = New System.Drawing.Point(27, 21)
        Me.FlowLayoutPanelWlan.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelWlan.Name = "FlowLayoutPanelWlan"
        Me.FlowLayoutPanelWlan.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelWlan.TabIndex = 1
        '
        'TabPageScale
        '
        Me.TabPageScale.Controls.Add(Me.FlowLayoutPanelScale)
        Me.TabPageScale.Location = New System.Drawing.Point(4, 25)
        Me.TabPageScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageScale.Name = "TabPageScale"
        Me.TabPageScale.Size = New System.Drawing.Size(937, 504)
        Me.TabPageScale.TabIndex = 17
        Me.TabPageScale.Text = "Scale"
        Me.TabPageScale.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelScale
        '
        Me.FlowLayoutPanelScale.AutoScroll = True
        Me.FlowLayoutPanelScale.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelScale.Location = New System.Drawing.Point(25, 22)
        Me.FlowLayoutPanelScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelScale.Name = "FlowLayoutPanelScale"
        Me.FlowLayoutPanelScale.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelScale.TabIndex = 2
        '
        'TabPageInterface
        '
        Me.TabPageInterface.Controls.Add(Me.FlowLayoutPanelInterface)
        Me.TabPageInterface.Location = New System.Drawing.Point(4, 25)
        Me.TabPageInterface.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageInterface.Name = "TabPageInterface"
        Me.TabPageInterface.Size = New System.Drawing.Size(937, 504)
        Me.TabPageInterface.TabIndex = 15
        Me.TabPageInterface.Text = "Interface"
        Me.TabPageInterface.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelInterface
        '
        Me.FlowLayoutPanelInterface.AutoScroll = True
        Me.FlowLayoutPanelInterface.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelInterface.Location = New System.Drawing.Point(43, 26)
        Me.FlowLayoutPanelInterface.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelInterface.Name = "FlowLayoutPanelInterface"
        Me.FlowLayoutPanelInterface.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelInterface.TabIndex = 1
        '
        'TabPageJoinData
        '
        Me.TabPageJoinData.Controls.Add(Me.FlowLayoutPanelJoinData)
        Me.TabPageJoinData.Location = New System.Drawing.Point(4, 25)
        Me.TabPageJoinData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageJoinData.Name = "TabPageJoinData"
        Me.TabPageJoinData.Size = New System.Drawing.Size(937, 504)
        Me.TabPageJoinData.TabIndex = 20
        Me.TabPageJoinData.Text = "Join Data"
        Me.TabPageJoinData.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelJoinData
        '
        Me.FlowLayoutPanelJoinData.AutoScroll = True
        Me.FlowLayoutPanelJoinData.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelJoinData.Location = New System.Drawing.Point(28, 26)
        Me.FlowLayoutPanelJoinData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FlowLayoutPanelJoinData.Name = "FlowLayoutPanelJoinData"
        Me.FlowLayoutPanelJoinData.Size = New System.Drawing.Size(213, 91)
        Me.FlowLayoutPanelJoinData.TabIndex = 2
        '
        'TabPageStaticControls
        '
        Me.TabPageStaticControls.Controls.Add(Me.GroupBoxWlanModuleInfo)
        Me.TabPageStaticControls.Controls.Add(Me.GroupBoxBluetoothInfo)
        Me.TabPageStaticControls.Location = New System.Drawing.Point(4, 25)
        Me.TabPageStaticControls.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageStaticControls.Name = "TabPageStaticControls"
        Me.TabPageStaticControls.Size = New System.Drawing.Size(937, 504)
        Me.TabPageStaticControls.TabIndex = 11
        Me.TabPageStaticControls.Text = "Controls"
        Me.TabPageStaticControls.UseVisualStyleBackColor = True
        '
        'GroupBoxWlanModuleInfo
        '
        Me.GroupBoxWlanModuleInfo.Controls.Add(Me.TextBoxWlanModuleVersion)
        Me.GroupBoxWlanModuleInfo.Controls.Add(Me.TextBoxWlanMacAddress)
        Me.GroupBoxWlanModuleInfo.Location = New System.Drawing.Point(24, 90)
        Me.GroupBoxWlanModuleInfo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxWlanModuleInfo.Name = "GroupBoxWlanModuleInfo"
        Me.GroupBoxWlanModuleInfo.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxWlanModuleInfo.Size = New System.Drawing.Size(329, 53)
        Me.GroupBoxWlanModuleInfo.TabIndex = 44
        Me.GroupBoxWlanModuleInfo.TabStop = False
        Me.GroupBoxWlanModuleInfo.Text = "WLAN Module MAC address / Version"
        '
        'TextBoxWlanModuleVersion
        '
        Me.TextBoxWlanModuleVersion.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxWlanModuleVersion.Location = New System.Drawing.Point(172, 20)
        Me.TextBoxWlanModuleVersion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxWlanModuleVersion.Name = "TextBoxWlanModuleVersion"
        Me.TextBoxWlanModuleVersion.ReadOnly = True
        Me.TextBoxWlanModuleVersion.Size = New System.Drawing.Size(148, 22)
        Me.TextBoxWlanModuleVersion.TabIndex = 41
        Me.TextBoxWlanModuleVersion.TabStop = False
        '
        'TextBoxWlanMacAddress
        '
        Me.TextBoxWlanMacAddress.Location = New System.Drawing.Point(8, 20)
        Me.TextBoxWlanMacAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxWlanMacAddress.Name = "TextBoxWlanMacAddress"
        Me.TextBoxWlanMacAddress.ReadOnly = True
        Me.TextBoxWlanMacAddress.Size = New System.Drawing.Size(148, 22)
        Me.TextBoxWlanMacAddress.TabIndex = 40
        Me.TextBoxWlanMacAddress.TabStop = False
        '
        'GroupBoxBluetoothInfo
        '
        Me.GroupBoxBluetoothInfo.Controls.Add(Me.TextBoxBluetoothVersion)
        Me.GroupBoxBluetoothInfo.Controls.Add(Me.TextBoxBluetoothAddress)
        Me.GroupBoxBluetoothInfo.Location = New System.Drawing.Point(24, 28)
        Me.GroupBoxBluetoothInfo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxBluetoothInfo.Name = "GroupBoxBluetoothInfo"
        Me.GroupBoxBluetoothInfo.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxBluetoothInfo.Size = New System.Drawing.Size(329, 54)
        Me.GroupBoxBluetoothInfo.TabIndex = 43
        Me.GroupBoxBluetoothInfo.TabStop = False
        Me.GroupBoxBluetoothInfo.Text = "Bluetooth Device Address / Version"
        '
        'TextBoxBluetoothVersion
        '
        Me.TextBoxBluetoothVersion.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxBluetoothVersion.Location = New System.Drawing.Point(172, 20)
        Me.TextBoxBluetoothVersion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxBluetoothVersion.Name = "TextBoxBluetoothVersion"
        Me.TextBoxBluetoothVersion.ReadOnly = True
        Me.TextBoxBluetoothVersion.Size = New System.Drawing.Size(148, 22)
        Me.TextBoxBluetoothVersion.TabIndex = 41
        '
        'TextBoxBluetoothAddress
        '
        Me.TextBoxBluetoothAddress.Location = New System.Drawing.Point(8, 20)
        Me.TextBoxBluetoothAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxBluetoothAddress.Name = "TextBoxBluetoothAddress"
        Me.TextBoxBluetoothAddress.ReadOnly = True
        Me.TextBoxBluetoothAddress.Size = New System.Drawing.Size(148, 22)
        Me.TextBoxBluetoothAddress.TabIndex = 40
        '
        'TabPageListViewTest
        '
        Me.TabPageListViewTest.Controls.Add(Me.Label3)
        Me.TabPageListViewTest.Controls.Add(Me.ListView1)
        Me.TabPageListViewTest.Location = New System.Drawing.Point(4, 25)
        Me.TabPageListViewTest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageListViewTest.Name = "TabPageListViewTest"
        Me.TabPageListViewTest.Size = New System.Drawing.Size(937, 504)
        Me.TabPageListViewTest.TabIndex = 10
        Me.TabPageListViewTest.Text = "Test:Overview"
        Me.TabPageListViewTest.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(345, 110)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'ListView1
        '
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(43, 33)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(105, 88)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ListBoxReaderSettings
        '
        Me.ListBoxReaderSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxReaderSettings.FormattingEnabled = True
        Me.ListBoxReaderSettings.IntegralHeight = False
        Me.ListBoxReaderSettings.ItemHeight = 16
        Me.ListBoxReaderSettings.Location = New System.Drawing.Point(12, 9)
        Me.ListBoxReaderSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListBoxReaderSettings.Name = "ListBoxReaderSettings"
        Me.ListBoxReaderSettings.Size = New System.Drawing.Size(154, 231)
        Me.ListBoxReaderSettings.TabIndex = 0
        '
        'ToolStripReaderSettings
        '
        Me.ToolStripReaderSettings.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStripReaderSettings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonShowAllSettingsInTranslationMode, Me.LabelTitle, Me.ButtonFileMenu, Me.ToolStripSeparator5, Me.ButtonDownload, Me.ButtonUpload, Me.ToolStripSeparator1, Me.ButtonSnycReaderClock})
        Me.ToolStripReaderSettings.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripReaderSettings.Name = "ToolStripReaderSettings"
        Me.ToolStripReaderSettings.Size = New System.Drawing.Size(1126, 62)
        Me.ToolStripReaderSettings.TabIndex = 18
        '
        'ButtonShowAllSettingsInTranslationMode
        '
        Me.ButtonShowAllSettingsInTranslationMode.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonShowAllSettingsInTranslationMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonShowAllSettingsInTranslationMode.Image = CType(resources.GetObject("ButtonShowAllSettingsInTranslationMode.Image"), System.Drawing.Image)
        Me.ButtonShowAllSettingsInTranslationMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonShowAllSettingsInTranslationMode.Name = "ButtonShowAllSettingsInTranslationMode"
        Me.ButtonShowAllSettingsInTranslationMode.Size = New System.Drawing.Size(52, 59)
        Me.ButtonShowAllSettingsInTranslationMode.ToolTipText = "Show all settings " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for translation purposes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This bu" & _
            "tton is normally not shown in SelveRix" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It appears in translation mode only"
        Me.ButtonShowAllSettingsInTranslationMode.Visible = False
        '
        'LabelTitle
        '
        Me.LabelTitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LabelTitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LabelTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(352, 62)
        Me.LabelTitle.Text = "Reader settings"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LabelTitle.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ButtonFileMenu
        '
        Me.ButtonFileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemLoad, Me.MenuItemSave})
        Me.ButtonFileMenu.Image = CType(resources.GetObject("ButtonFileMenu.Image"), System.Drawing.Image)
        Me.ButtonFileMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileMenu.Margin = New System.Windows.Forms.Padding(30, 5, 30, 5)
        Me.ButtonFileMenu.Name = "ButtonFileMenu"
        Me.ButtonFileMenu.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ButtonFileMenu.Size = New System.Drawing.Size(62, 52)
        Me.ButtonFileMenu.Text = "File"
        Me.ButtonFileMenu.ToolTipText = "Load settings from file or save settings to file"
        '
        'MenuItemLoad
        '
        Me.MenuItemLoad.Name = "MenuItemLoad"
        Me.MenuItemLoad.Size = New System.Drawing.Size(297, 26)
        Me.MenuItemLoad.Text = "Load reader settings from file..."
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Name = "MenuItemSave"
        Me.MenuItemSave.Size = New System.Drawing.Size(297, 26)
        Me.MenuItemSave.Text = "Save reader settings to file..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 62)
        '
        'ButtonDownload
        '
        Me.ButtonDownload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonDownload.Enabled = False
        Me.ButtonDownload.Image = CType(resources.GetObject("ButtonDownload.Image"), System.Drawing.Image)
        Me.ButtonDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonDownload.Margin = New System.Windows.Forms.Padding(30, 5, 30, 5)
        Me.ButtonDownload.Name = "ButtonDownload"
        Me.ButtonDownload.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ButtonDownload.Size = New System.Drawing.Size(52, 52)
        Me.ButtonDownload.Text = "Download"
        Me.ButtonDownload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonDownload.ToolTipText = "Download all current settings from reader"
        '
        'ButtonUpload
        '
        Me.ButtonUpload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonUpload.Enabled = False
        Me.ButtonUpload.Image = CType(resources.GetObject("ButtonUpload.Image"), System.Drawing.Image)
        Me.ButtonUpload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonUpload.Margin = New System.Windows.Forms.Padding(30, 5, 30, 5)
        Me.ButtonUpload.Name = "ButtonUpload"
        Me.ButtonUpload.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ButtonUpload.Size = New System.Drawing.Size(52, 52)
        Me.ButtonUpload.Text = "Upload"
        Me.ButtonUpload.ToolTipText = "Apply all settings to reader"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 62)
        '
        'ButtonSnycReaderClock
        '
        Me.ButtonSnycReaderClock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonSnycReaderClock.Image = CType(resources.GetObject("ButtonSnycReaderClock.Image"), System.Drawing.Image)
        Me.ButtonSnycReaderClock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonSnycReaderClock.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.ButtonSnycReaderClock.Name = "ButtonSnycReaderClock"
        Me.ButtonSnycReaderClock.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ButtonSnycReaderClock.Size = New System.Drawing.Size(52, 59)
        Me.ButtonSnycReaderClock.Text = "Set Clock"
        Me.ButtonSnycReaderClock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSnycReaderClock.ToolTipText = "Sync reader clock with computer clock"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PanelReaderSettings)
        Me.Panel1.Controls.Add(Me.Label3DLine)
        Me.Panel1.Controls.Add(Me.ToolStripReaderSettings)
        Me.Panel1.Controls.Add(Me.LabelDeviceSettingsNotAvailable)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1128, 604)
        Me.Panel1.TabIndex = 19
        '
        'Label3DLine
        '
        Me.Label3DLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3DLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3DLine.Location = New System.Drawing.Point(0, 62)
        Me.Label3DLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3DLine.Name = "Label3DLine"
        Me.Label3DLine.Size = New System.Drawing.Size(1126, 2)
        Me.Label3DLine.TabIndex = 23
        '
        'LabelDeviceSettingsNotAvailable
        '
        Me.LabelDeviceSettingsNotAvailable.BackColor = System.Drawing.SystemColors.Window
        Me.LabelDeviceSettingsNotAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDeviceSettingsNotAvailable.Location = New System.Drawing.Point(0, 0)
        Me.LabelDeviceSettingsNotAvailable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDeviceSettingsNotAvailable.Name = "LabelDeviceSettingsNotAvailable"
        Me.LabelDeviceSettingsNotAvailable.Size = New System.Drawing.Size(1126, 602)
        Me.LabelDeviceSettingsNotAvailable.TabIndex = 20
        Me.LabelDeviceSettingsNotAvailable.Text = "device settings not available"
        Me.LabelDeviceSettingsNotAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuUpdate
        '
        Me.ContextMenuUpdate.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuUpdate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemUpdateBluetooth, Me.menuItemUpdateWlan, Me.menuItemUpdateReader})
        Me.ContextMenuUpdate.Name = "ContextMenuUpdate"
        Me.ContextMenuUpdate.Size = New System.Drawing.Size(322, 76)
        '
        'menuItemUpdateBluetooth
        '
        Me.menuItemUpdateBluetooth.Name = "menuItemUpdateBluetooth"
        Me.menuItemUpdateBluetooth.Size = New System.Drawing.Size(321, 24)
        Me.menuItemUpdateBluetooth.Text = "update bluetooth module firmware..."
        '
        'menuItemUpdateWlan
        '
        Me.menuItemUpdateWlan.Name = "menuItemUpdateWlan"
        Me.menuItemUpdateWlan.Size = New System.Drawing.Size(321, 24)
        Me.menuItemUpdateWlan.Text = "update wlan module firmware..."
        '
        'menuItemUpdateReader
        '
        Me.menuItemUpdateReader.Name = "menuItemUpdateReader"
        Me.menuItemUpdateReader.Size = New System.Drawing.Size(321, 24)
        Me.menuItemUpdateReader.Text = "update reader firmware..."
        '
        'UcComboText11
        '
        Me.UcComboText11.Caption = "10:"
        Me.UcComboText11.HighLight = False
        Me.UcComboText11.Id = 10
        Me.UcComboText11.itemData = 0
        Me.UcComboText11.Key = Nothing
        Me.UcComboText11.Location = New System.Drawing.Point(1, 358)
        Me.UcComboText11.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText11.Name = "UcComboText11"
        Me.UcComboText11.Parameter = Nothing
        Me.UcComboText11.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText11.TabIndex = 14
        '
        'UcComboText10
        '
        Me.UcComboText10.Caption = "9:"
        Me.UcComboText10.HighLight = False
        Me.UcComboText10.Id = 9
        Me.UcComboText10.itemData = 0
        Me.UcComboText10.Key = Nothing
        Me.UcComboText10.Location = New System.Drawing.Point(1, 320)
        Me.UcComboText10.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText10.Name = "UcComboText10"
        Me.UcComboText10.Parameter = Nothing
        Me.UcComboText10.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText10.TabIndex = 13
        '
        'UcComboText9
        '
        Me.UcComboText9.Caption = "8:"
        Me.UcComboText9.HighLight = False
        Me.UcComboText9.Id = 8
        Me.UcComboText9.itemData = 0
        Me.UcComboText9.Key = Nothing
        Me.UcComboText9.Location = New System.Drawing.Point(1, 286)
        Me.UcComboText9.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText9.Name = "UcComboText9"
        Me.UcComboText9.Parameter = Nothing
        Me.UcComboText9.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText9.TabIndex = 12
        '
        'UcComboText8
        '
        Me.UcComboText8.Caption = "7:"
        Me.UcComboText8.HighLight = False
        Me.UcComboText8.Id = 7
        Me.UcComboText8.itemData = 0
        Me.UcComboText8.Key = Nothing
        Me.UcComboText8.Location = New System.Drawing.Point(1, 255)
        Me.UcComboText8.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText8.Name = "UcComboText8"
        Me.UcComboText8.Parameter = Nothing
        Me.UcComboText8.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText8.TabIndex = 11
        '
        'UcComboText7
        '
        Me.UcComboText7.Caption = "6:"
        Me.UcComboText7.HighLight = False
        Me.UcComboText7.Id = 6
        Me.UcComboText7.itemData = 0
        Me.UcComboText7.Key = Nothing
        Me.UcComboText7.Location = New System.Drawing.Point(1, 224)
        Me.UcComboText7.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText7.Name = "UcComboText7"
        Me.UcComboText7.Parameter = Nothing
        Me.UcComboText7.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText7.TabIndex = 10
        '
        'UcComboText6
        '
        Me.UcComboText6.Caption = "5:"
        Me.UcComboText6.HighLight = False
        Me.UcComboText6.Id = 5
        Me.UcComboText6.itemData = 0
        Me.UcComboText6.Key = Nothing
        Me.UcComboText6.Location = New System.Drawing.Point(1, 194)
        Me.UcComboText6.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText6.Name = "UcComboText6"
        Me.UcComboText6.Parameter = Nothing
        Me.UcComboText6.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText6.TabIndex = 9
        '
        'UcComboText5
        '
        Me.UcComboText5.Caption = "4:"
        Me.UcComboText5.HighLight = False
        Me.UcComboText5.Id = 4
        Me.UcComboText5.itemData = 0
        Me.UcComboText5.Key = Nothing
        Me.UcComboText5.Location = New System.Drawing.Point(1, 165)
        Me.UcComboText5.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText5.Name = "UcComboText5"
        Me.UcComboText5.Parameter = Nothing
        Me.UcComboText5.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText5.TabIndex = 8
        '
        'UcComboText4
        '
        Me.UcComboText4.Caption = "3:"
        Me.UcComboText4.HighLight = False
        Me.UcComboText4.Id = 3
        Me.UcComboText4.itemData = 0
        Me.UcComboText4.Key = Nothing
        Me.UcComboText4.Location = New System.Drawing.Point(1, 135)
        Me.UcComboText4.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText4.Name = "UcComboText4"
        Me.UcComboText4.Parameter = Nothing
        Me.UcComboText4.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText4.TabIndex = 7
        '
        'UcComboText3
        '
        Me.UcComboText3.Caption = "2:"
        Me.UcComboText3.HighLight = False
        Me.UcComboText3.Id = 2
        Me.UcComboText3.itemData = 0
        Me.UcComboText3.Key = Nothing
        Me.UcComboText3.Location = New System.Drawing.Point(1, 103)
        Me.UcComboText3.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText3.Name = "UcComboText3"
        Me.UcComboText3.Parameter = Nothing
        Me.UcComboText3.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText3.TabIndex = 6
        '
        'UcComboText2
        '
        Me.UcComboText2.Caption = "1:"
        Me.UcComboText2.HighLight = False
        Me.UcComboText2.Id = 1
        Me.UcComboText2.itemData = 0
        Me.UcComboText2.Key = Nothing
        Me.UcComboText2.Location = New System.Drawing.Point(1, 71)
        Me.UcComboText2.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText2.Name = "UcComboText2"
        Me.UcComboText2.Parameter = Nothing
        Me.UcComboText2.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText2.TabIndex = 5
        '
        'UcComboText1
        '
        Me.UcComboText1.Caption = "Hotkey:"
        Me.UcComboText1.HighLight = False
        Me.UcComboText1.Id = 0
        Me.UcComboText1.itemData = 0
        Me.UcComboText1.Key = Nothing
        Me.UcComboText1.Location = New System.Drawing.Point(1, 30)
        Me.UcComboText1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcComboText1.Name = "UcComboText1"
        Me.UcComboText1.Parameter = Nothing
        Me.UcComboText1.Size = New System.Drawing.Size(545, 31)
        Me.UcComboText1.TabIndex = 4
        '
        'FormReaderSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1128, 604)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormReaderSettings"
        Me.Text = "FormReaderSettings"
        Me.PanelReaderSettings.ResumeLayout(False)
        Me.TabControlReaderSettings.ResumeLayout(False)
        Me.TabPageReaderSettings.ResumeLayout(False)
        Me.TabPageDisplay.ResumeLayout(False)
        Me.TabPagePrinter.ResumeLayout(False)
        Me.TabPageReaderSettingsPrinterFormat.ResumeLayout(False)
        Me.PanelPrinterFormat.ResumeLayout(False)
        Me.GroupBoxPrintOptions.ResumeLayout(False)
        Me.GroupBoxPrintOptions.PerformLayout()
        Me.GroupBoxPrinterTearOffLine.ResumeLayout(False)
        Me.GroupBoxPrinterFontSize.ResumeLayout(False)
        Me.GroupBoxPrinterSelectData.ResumeLayout(False)
        Me.GroupBoxPrinterSelectData.PerformLayout()
        Me.GroupBoxPrintTagnumberFormat.ResumeLayout(False)
        Me.GroupBoxPrintTagnumberFormat.PerformLayout()
        Me.GroupBoxTagNumberExample.ResumeLayout(False)
        Me.GroupBoxTagNumberExample.PerformLayout()
        Me.PanelPrintExampleRed.ResumeLayout(False)
        Me.PanelPrintExampleGreen.ResumeLayout(False)
        Me.PanelGetSetPrinterFormat.ResumeLayout(False)
        Me.TabPageReaderSettingsPrinterHeaders.ResumeLayout(False)
        Me.TabPageReaderSettingsPrinterHeaders.PerformLayout()
        Me.GroupBoxPrinterPreviewHeaders.ResumeLayout(False)
        Me.GroupBoxPrinterPreviewHeaders.PerformLayout()
        Me.PanelGetSetPrinterHeaders.ResumeLayout(False)
        Me.GroupBoxPrinterFooters.ResumeLayout(False)
        Me.GroupBoxPrinterFooters.PerformLayout()
        Me.GroupBoxPrinterHeaders.ResumeLayout(False)
        Me.GroupBoxPrinterHeaders.PerformLayout()
        Me.TabPageReaderSettingsOutputFormat.ResumeLayout(False)
        Me.GroupBoxOutputFormatSettings.ResumeLayout(False)
        Me.TabControlOutputFormatSettings.ResumeLayout(False)
        Me.TabPageCustomFormatSettings.ResumeLayout(False)
        Me.GroupBoxCustomFormatOptions.ResumeLayout(False)
        Me.GroupBoxCustomFormatIdCode.ResumeLayout(False)
        Me.GroupBoxCustomFormatIdCode.PerformLayout()
        Me.GroupBoxCustomFormatNumberFormat.ResumeLayout(False)
        Me.GroupBoxCustomFormatNumberFormat.PerformLayout()
        Me.GroupBoxCustomFormatFieldDelimiter.ResumeLayout(False)
        Me.GroupBoxCustomFormatData.ResumeLayout(False)
        Me.GroupBoxCustomFormatData.PerformLayout()
        Me.GroupBoxCustomFormatInitialCharacter.ResumeLayout(False)
        Me.GroupBoxCustomFormatTagType.ResumeLayout(False)
        Me.GroupBoxCustomFormatTagType.PerformLayout()
        Me.GroupBoxCustomFormatCountryCodeFormat.ResumeLayout(False)
        Me.GroupBoxCustomFormatCountryCodeFormat.PerformLayout()
        Me.TabPageIso24631Settings.ResumeLayout(False)
        Me.GroupBoxIso24631Start.ResumeLayout(False)
        Me.TabPageNoSettings.ResumeLayout(False)
        Me.TabPageSettingsNotAvailable.ResumeLayout(False)
        Me.GroupBoxCustomFormatExample.ResumeLayout(False)
        Me.TabPageReaderQuickMenu.ResumeLayout(False)
        Me.PanelQuickMenuConfig.ResumeLayout(False)
        Me.PanelQuickMenuConfig.PerformLayout()
        Me.PanelGetSetQuickMenu.ResumeLayout(False)
        Me.TabPageBluetooth.ResumeLayout(False)
        Me.TabPageWlan.ResumeLayout(False)
        Me.TabPageScale.ResumeLayout(False)
        Me.TabPageInterface.ResumeLayout(False)
        Me.TabPageJoinData.ResumeLayout(False)
        Me.TabPageStaticControls.ResumeLayout(False)
        Me.GroupBoxWlanModuleInfo.ResumeLayout(False)
        Me.GroupBoxWlanModuleInfo.PerformLayout()
        Me.GroupBoxBluetoothInfo.ResumeLayout(False)
        Me.GroupBoxBluetoothInfo.PerformLayout()
        Me.TabPageListViewTest.ResumeLayout(False)
        Me.TabPageListViewTest.PerformLayout()
        Me.ToolStripReaderSettings.ResumeLayout(False)
        Me.ToolStripReaderSettings.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuUpdate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
