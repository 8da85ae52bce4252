<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormReaderSettings
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field here can be named in a Handles clause. Assigning a new instance to one
    ''' moves those handlers from the old instance to the new one, so renaming a field breaks every
    ''' Handles clause that names it.
    ''' </summary>
    Friend WithEvents PanelReaderSettings As System.Windows.Forms.Panel
    ''' <summary>
    ''' Unlike PanelReaderSettings, these Friend fields can be read and replaced by any code in the
    ''' same assembly, not just by this class. Renaming or removing one breaks those callers as well
    ''' as any Handles clauses.
    ''' </summary>
    Friend WithEvents TabControlReaderSettings As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A TabPage is visible only while it sits in its TabControl's TabPages collection. Removing it
    ''' from that collection hides the tab, and this field still holds the page so it can be added
    ''' again.
    ''' </summary>
    Friend WithEvents TabPageReaderQuickMenu As System.Windows.Forms.TabPage
    Friend WithEvents PanelQuickMenuConfig As System.Windows.Forms.Panel
    Friend WithEvents PanelGetSetQuickMenu As System.Windows.Forms.Panel
    ''' <summary>
    ''' Button.Click fires only while the button is Enabled. Disabling it stops both mouse clicks
    ''' and keyboard activation from reaching handlers.
    ''' </summary>
    Friend WithEvents ButtonGetConfigQuickMenu As System.Windows.Forms.Button
    Friend WithEvents ButtonSetConfigQuickMenu As System.Windows.Forms.Button
    Friend WithEvents LabelQuickMenuCustomCaption As System.Windows.Forms.Label
    Friend WithEvents LabelHeadQuickMenu As System.Windows.Forms.Label
    ''' <summary>
    ''' The eleven ucComboText fields are numbered UcComboText1 to UcComboText11 but declared in
    ''' reverse order. Code that reaches them by name or index must use the number in the name, not
    ''' the position of the declaration.
    ''' </summary>
    Friend WithEvents UcComboText11 As ucComboText
    Friend WithEvents UcComboText10 As ucComboText
    Friend WithEvents UcComboText9 As ucComboText
    Friend WithEvents UcComboText8 As ucComboText
    Friend WithEvents UcComboText7 As ucComboText
    Friend WithEvents UcComboText6 As ucComboText
    Friend WithEvents UcComboText5 As ucComboText
    Friend WithEvents UcComboText4 As ucComboText
    Friend WithEvents UcComboText3 As ucComboText
    Friend WithEvents UcComboText2 As ucComboText
    Friend WithEvents UcComboText1 As ucComboText
    ''' <summary>
    ''' ListBox.SelectedIndex is -1 when nothing is selected. Handlers that index a list with it
    ''' need to check for that case first.
    ''' </summary>
    Friend WithEvents ListBoxReaderSettings As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripReaderSettings As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A ToolStripLabel cannot take focus and has no value other than its Text, so it only displays
    ''' text in the tool strip.
    ''' </summary>
    Friend WithEvents LabelTitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3DLine As System.Windows.Forms.Label
    Friend WithEvents ToolTipShowInfo As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The dropdown shows MenuItemLoad, MenuItemSave and the separator only after they are added to
    ''' its DropDownItems collection. Declaring them here does not attach them.
    ''' </summary>
    Friend WithEvents ButtonFileMenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MenuItemLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonDownload As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPageReaderSettingsPrinterFormat As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The chkPrinterFormat fields are CheckBoxes. Their Checked property is a Boolean that starts
    ''' as False unless it is set, and ThreeState adds an Indeterminate state that Checked reports
    ''' as True.
    ''' </summary>
    Friend WithEvents chkPrinterFormat_countryCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_autoTearOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_indentation As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_space As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_separator As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_startCharacter As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_date As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_Time As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_tagType As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_animalFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_tagCounter As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinterFormat_tearOffLine As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, so
    ''' readers of ComboBoxPrinterFormat_tearOffLine and ComboBoxPrinterFormat_fontSize must handle
    ''' that case.
    ''' </summary>
    Friend WithEvents ComboBoxPrinterFormat_tearOffLine As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPrinterFormat_fontSize As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' When AutoCheck is True, checking a RadioButton unchecks the other RadioButtons in the same
    ''' parent container. The HEX and ISO buttons exclude each other only if they share a parent.
    ''' </summary>
    Friend WithEvents rbPrinterTagnumerHEX As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrinterTagnumerISO As System.Windows.Forms.RadioButton
    Friend WithEvents PanelGetSetPrinterFormat As System.Windows.Forms.Panel
    Friend WithEvents ButtonGetPrinterFormat As System.Windows.Forms.Button
    Friend WithEvents ButtonSetPrinterFormat As System.Windows.Forms.Button
    Friend WithEvents TabPageReaderSettingsPrinterHeaders As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ToolStripButton raises Click like a Button. When CheckOnClick is set, it also toggles its
    ''' Checked state on each click.
    ''' </summary>
    Friend WithEvents ButtonSnycReaderClock As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelPrintExampleText As System.Windows.Forms.Label
    Friend WithEvents GroupBoxTagNumberExample As System.Windows.Forms.GroupBox
    Friend WithEvents PanelPrintExampleGreen As System.Windows.Forms.Panel
    Friend WithEvents LabelPrintExampleGreen As System.Windows.Forms.Label
    Friend WithEvents PanelPrintExampleRed As System.Windows.Forms.Panel
    Friend WithEvents LabelPrintExampleRed As System.Windows.Forms.Label
    Friend WithEvents PanelPrinterFormat As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxPrinterHeaders As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The six header TextBoxes are declared in the order 1, 6, 5, 4, 3, 2. The number in the name,
    ''' not the declaration order, is what tells them apart.
    ''' </summary>
    Friend WithEvents TextBoxPrinterHeader1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterHeader6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterHeader5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterHeader4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterHeader3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterHeader2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPrinterFooters As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two footer fields are also declared in reverse numeric order.
    ''' </summary>
    Friend WithEvents TextBoxPrinterFooter2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrinterFooter1 As System.Windows.Forms.TextBox
    Friend WithEvents PanelGetSetPrinterHeaders As System.Windows.Forms.Panel
    Friend WithEvents ButtonGetPrinterHeaders As System.Windows.Forms.Button
    Friend WithEvents ButtonSetPrinterHeaders As System.Windows.Forms.Button
    Friend WithEvents LabelPrinterPreviewHeaders As System.Windows.Forms.Label
    Friend WithEvents GroupBoxPrinterPreviewHeaders As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonPrinterHeadersClearFields As System.Windows.Forms.Button
    Friend WithEvents ButtonUpload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBoxPrinterSelectData As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxPrintTagnumberFormat As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.MaxLength limits only what the user types. Text assigned from code is not cut to
    ''' that length.
    ''' </summary>
    Friend WithEvents TextBoxPrinterFormat_startCharacter As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPrinterFontSize As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxPrintOptions As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxPrinterFormat_separatorCharacter As System.Windows.Forms.TextBox
    Friend WithEvents LabelSeparatorBetweenFields As System.Windows.Forms.Label
    Friend WithEvents LabelStartCharacter As System.Windows.Forms.Label
    Friend WithEvents GroupBoxPrinterTearOffLine As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageListViewTest As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ListView shows its Columns and the SubItems of its items only when View is Details. In the
    ''' other views only the item text and icons appear.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents TabPageStaticControls As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPageReaderSettings As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A FlowLayoutPanel places its child controls one after another in FlowDirection and wraps
    ''' them when WrapContents is True. The position of a child follows its index in Controls, not
    ''' its Location.
    ''' </summary>
    Friend WithEvents FlowLayoutPanelReaderSettings As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TabPageDisplay As System.Windows.Forms.TabPage
    Friend WithEvents TabPageBluetooth As System.Windows.Forms.TabPage
    Friend WithEvents TabPageInterface As System.Windows.Forms.TabPage
    Friend WithEvents TabPageWlan As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each settings TabPage has its own FlowLayoutPanel field. A control added to one panel's
    ''' Controls collection is taken out of any previous parent, so a control appears on only one of
    ''' these pages at a time.
    ''' </summary>
    Friend WithEvents FlowLayoutPanelDisplay As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelBluetooth As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelInterface As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelWlan As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TabPageScale As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanelScale As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TabPagePrinter As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanelPrinter As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LabelDeviceSettingsNotAvailable As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBluetoothInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxBluetoothVersion As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBluetoothAddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxWlanModuleInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxWlanModuleVersion As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWlanMacAddress As System.Windows.Forms.TextBox
    Friend WithEvents ButtonShowAllSettingsInTranslationMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPageReaderSettingsOutputFormat As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanelOutputFormat As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBoxCustomFormatIdCode As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two IdCode radio buttons, and likewise each CountryCode, NumberFormat and TagType set
    ''' below, exclude each other only among siblings in the same container when AutoCheck is on.
    ''' </summary>
    Friend WithEvents rbCustomFormatICodeFormatted As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomFormatICodeUnformatted As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCustomFormatData As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCustomFormatUserCode As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatRetaggingCounter As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatReservedField As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatAnimalFlag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatLeadingZeros As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatCommandPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomFormatDataBlockFlag As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxCustomFormatCountryCodeFormat As System.Windows.Forms.GroupBox
    Friend WithEvents rbCustomFormatCountryCodeNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomFormatCountryCodeAlfaNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCustomFormatNumberFormat As System.Windows.Forms.GroupBox
    Friend WithEvents rbCustomFormatNumberFormatDecimal As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomFormatNumberFormatHex As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCustomFormatFieldDelimiter As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCustomFormatFieldDelimiter As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxCustomFormatTagType As System.Windows.Forms.GroupBox
    Friend WithEvents rbCustomFormatTagTypeNone As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomFormatTagTypeAllflex As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomFormatTagTypeTiris As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' rbCustomFormatCountryCodeNone is declared away from the other two country code buttons.
    ''' Which buttons exclude each other depends on their shared parent container, not on the order
    ''' of declaration.
    ''' </summary>
    Friend WithEvents rbCustomFormatCountryCodeNone As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCustomFormatInitialCharacter As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCustomFormatInitialCharacter As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxCustomFormatOptions As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCustomFormatExample As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCustomFormatExample As System.Windows.Forms.Label
    ''' <summary>
    ''' TabControlOutputFormatSettings is a second TabControl, separate from
    ''' TabControlReaderSettings. Its SelectedTab and TabPages change on their own, without
    ''' affecting the outer control.
    ''' </summary>
    Friend WithEvents TabControlOutputFormatSettings As System.Windows.Forms.TabControl
    Friend WithEvents TabPageCustomFormatSettings As System.Windows.Forms.TabPage
    Friend WithEvents TabPageIso24631Settings As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxIso24631Start As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxIso24631Start As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxOutputFormatSettings As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageNoSettings As System.Windows.Forms.TabPage
    Friend WithEvents LabelNoSettings As System.Windows.Forms.Label
    Friend WithEvents TabPageSettingsNotAvailable As System.Windows.Forms.TabPage
    Friend WithEvents LabelSettingNotAvailable As System.Windows.Forms.Label
    ''' <summary>
    ''' ButtonFirmwareUpdate is a Button, not a tool strip item. It opens ContextMenuUpdate only
    ''' through code that calls Show on the menu or assigns it to a control's ContextMenuStrip
    ''' property.
    ''' </summary>
    Friend WithEvents ButtonFirmwareUpdate As System.Windows.Forms.Button
    Friend WithEvents ContextMenuUpdate As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The three update menu items raise Click on their own. A handler must be attached to each one
    ''' for it to do anything.
    ''' </summary>
    Friend WithEvents menuItemUpdateReader As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemUpdateBluetooth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemUpdateWlan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelBarcodeCustomConfig As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPrinterFormat_ccFormat As System.Windows.Forms.ComboBox
    Friend WithEvents TabPageJoinData As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanelJoinData As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' A private Boolean field of the form. It reads False until code assigns it.
    ''' </summary>
    Private bSettingsAvailable As Boolean

    ''' <summary>
    ''' An Integer field reachable only from code in this class's own partial files. It holds 0
    ''' until code assigns it.
    ''' </summary>
    Private m_id As Integer

    ''' <summary>
    ''' A private flag reachable only from this class's own partial files. It starts as False.
    ''' </summary>
    Private bUpdating As Boolean

    ''' <summary>
    ''' Without WithEvents, this field cannot appear in a Handles clause. Any of its events must be
    ''' wired with AddHandler and removed with RemoveHandler.
    ''' </summary>
    Private controlBtHidSuffix As ucParComboBox2

End Class
