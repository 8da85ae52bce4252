' Runs an options dialog in which the user edits display, export, reader-settings and
' program-update options kept in the shared mySettings object. On load the settings are copied
' into the private optionValues structure, and the change handlers edit that structure while the
' dialog is open. Only OK copies it back to mySettings and broadcasts messages for the changes
' that other windows react to. A tree of string keys chooses the page: the selected key, held in
' m_selectedOptionsKey, decides which fields the shared list-option controls read and write and
' which preview is built.
Imports System.Text
Imports Selverix.CBroadCaster
Imports Selverix.CGuiHelper

''' <summary>
''' Tree node keys such as "16.115.0" serve as node names, as keys sent to the translation tool and
''' as the cases matched in the Select Case blocks below, so a key renamed in initSelectionTree must
''' be renamed in each of those blocks too.
''' </summary>
Public Class FormOptions

#Region "Private Member Variables"
    '----------------------------------------------------------------------------
    ' Private member variables
    '----------------------------------------------------------------------------
    Private m_selectedOptionsKey      As String
    ''' <summary>
    ''' True while controls are being filled from optionValues, on load and on page change.
    ''' showPreview does nothing while it is set, so the change events raised by the filling do not
    ''' read half-filled list views back into the item sequences.
    ''' </summary>
    Private bUpdating                As Boolean
    ''' <summary>
    ''' Working copy of every option the dialog edits. It is filled from mySettings on load and
    ''' written back only by OnOK, so Cancel discards all edits made in it.
    ''' </summary>
    Private optionValues             As option_values_t
    '----------------------------------------------------------------------------
#End Region ' "Private Member Variables"

#Region "Private Method Definitions"
    '----------------------------------------------------------------------------
    ' Private method definitions
    '----------------------------------------------------------------------------
    Private Sub mySettingsToOptionValues()
        ' AutoSizeListViewColumns is stored as a number in mySettings and as a Boolean here; CBool
        ' maps 0 to False and any other value to True.
        With optionValues
            .AutoSizeListColumns = CBool(mySettings.AutoSizeListViewColumns)

            .EidDisplayFormat = mySettings.EidDisplayFormat
            .EidExportFormat = mySettings.EidExportFormat

            .ExportColumnHeaderAlertList = mySettings.ExportColumnHeaderAlertList
            .ExportColumnHeaderLinkList = mySettings.ExportColumnHeaderLinkList
            .ExportColumnHeaderMemory = mySettings.ExportColumnHeaderMemory

            .ExportSeparatorAlertList = mySettings.ExportSeparatorAlertList
            .ExportSeparatorLinkList = mySettings.ExportSeparatorLinkList
            .ExportSeparatorMemory = mySettings.ExportSeparatorMemory

            .ExportItemSequenceAlertList = mySettings.ExportItemSequenceAlertList
            .ExportItemSequenceLinkList = mySettings.ExportItemSequenceLinkList
            .ExportItemSequenceMemory = mySettings.ExportItemSequenceMemory

            .DisplayItemSequenceAlertList = mySettings.DisplayItemSequenceAlertList
            .DisplayItemSequenceLinkList = mySettings.DisplayItemSequenceLinkList
            .DisplayItemSequenceMemory = mySettings.DisplayItemSequenceMemory

            .ReaderSettingsShowAllSettings = mySettings.ReaderSettingsShowAll

            ' program update options
            .ProgramUpdateInterval = mySettings.ProgramUpdateInterval

            ' taskdata
            .ExportSeparatorTaskData = mySettings.ExportSeparatorTaskData
            .ExportPrefixTaskData = mySettings.ExportPrefixTaskData
            .ExportSuffixTaskData = mySettings.ExportSuffixTaskData
            .ExportColumnHeaderTaskData = mySettings.ExportColumnHeaderTaskData
        End With
        ' Runs each stored item sequence through its sequence class once, so the controls and
        ' previews start from the form those classes produce rather than from the raw stored text.
        check_option_values_itemSequences()
    End Sub

    Private Sub optionValuesToMySettings()
        With optionValues
            ' Writes 1 or 0, the numeric form that CBool reads back in mySettingsToOptionValues.
            mySettings.AutoSizeListViewColumns = If(.AutoSizeListColumns, 1, 0)

            ' The comparison is made before the setting is overwritten, and the broadcast is sent
            ' afterwards, so receivers already see the new display format; nothing is sent when
            ' the format is unchanged.
            Dim bEidDisplayFormatChanged As Boolean = (Not .EidDisplayFormat = mySettings.EidDisplayFormat)

            mySettings.EidDisplayFormat = .EidDisplayFormat
            If bEidDisplayFormatChanged Then myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_TAGDISPLAYFORMAT_CHANGED)

            mySettings.EidExportFormat = .EidExportFormat

            mySettings.ExportColumnHeaderAlertList = .ExportColumnHeaderAlertList
            mySettings.ExportColumnHeaderLinkList = .ExportColumnHeaderLinkList
            mySettings.ExportColumnHeaderMemory = .ExportColumnHeaderMemory

            mySettings.ExportSeparatorAlertList = .ExportSeparatorAlertList
            mySettings.ExportSeparatorLinkList = .ExportSeparatorLinkList
            mySettings.ExportSeparatorMemory = .ExportSeparatorMemory

            mySettings.ExportItemSequenceAlertList = .ExportItemSequenceAlertList
            mySettings.ExportItemSequenceLinkList = .ExportItemSequenceLinkList
            mySettings.ExportItemSequenceMemory = .ExportItemSequenceMemory

            ' Each display sequence below follows the same compare, store and broadcast steps; the
            ' broadcast argument differs per list: 4 for the alert list, 3 for the link list and 2
            ' for recorded data.
            Dim bDisplayItemSequenceChanged As Boolean
            Dim s As String

            ' alertlist
            s = .DisplayItemSequenceAlertList
            bDisplayItemSequenceChanged = Not (s = mySettings.DisplayItemSequenceAlertList)
            mySettings.DisplayItemSequenceAlertList = s
            If bDisplayItemSequenceChanged Then myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_LISTVIEW_COLUMN_ORDER_CHANGED, 4)

            ' linklist
            s = .DisplayItemSequenceLinkList
            bDisplayItemSequenceChanged = Not (s = mySettings.DisplayItemSequenceLinkList)
            mySettings.DisplayItemSequenceLinkList = s
            If bDisplayItemSequenceChanged Then myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_LISTVIEW_COLUMN_ORDER_CHANGED, 3)

            ' recorded data
            s = .DisplayItemSequenceMemory
            bDisplayItemSequenceChanged = Not (s = mySettings.DisplayItemSequenceMemory)
            mySettings.DisplayItemSequenceMemory = s
            If (bDisplayItemSequenceChanged) Then myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_LISTVIEW_COLUMN_ORDER_CHANGED, 2)

            ' If this value changed, controlsToValues has already stored and broadcast it, so this
            ' write repeats the same value.
            mySettings.ReaderSettingsShowAll = .ReaderSettingsShowAllSettings

            ' program update options
            mySettings.ProgramUpdateInterval = .ProgramUpdateInterval

            ' taskdata
            mySettings.ExportSeparatorTaskData = .ExportSeparatorTaskData
            mySettings.ExportPrefixTaskData = .ExportPrefixTaskData
            mySettings.ExportSuffixTaskData = .ExportSuffixTaskData
            mySettings.ExportColumnHeaderTaskData = .ExportColumnHeaderTaskData
        End With
    End Sub

    ''' <summary>
    ''' Sets the general controls directly, and the last call fills the controls of the currently
    ''' selected list page. The EID combo boxes match SelectedValue against their bound ItemData
    ''' values, so initGUI must have bound them before this runs.
    ''' </summary>
    Private Sub valuesToControls()
        With optionValues
            CheckBoxAutoSizeListColumns.Checked = .AutoSizeListColumns

            ComboBoxEidDisplayFormat.SelectedValue = .EidDisplayFormat
            ComboBoxEidExportFormat.SelectedValue = .EidExportFormat

            CheckBoxReaderSettingsShowAll.Checked = .ReaderSettingsShowAllSettings

            ' The interval enum is converted to Integer before it is matched against the bound
            ' values.
            ComboBoxProgramUpdateInterval.SelectedValue = CInt(.ProgramUpdateInterval)
        End With

        valuesToControls_listOptions()
    End Sub

    ''' <summary>
    ''' Fills the shared list-option controls for the page in m_selectedOptionsKey. Export list
    ''' pages gather the header flag, separator, sequence and allowed field keys inside the Select
    ''' Case, then fall through to the common code at the end. Display pages and the task data page
    ''' fill their own controls and return early. Any other key, such as a group node or an empty
    ''' key, leaves the controls in the reset layout set just below.
    ''' </summary>
    Private Sub valuesToControls_listOptions()
        Dim bHead As Boolean = Nothing
        Dim sep As String = ""
        Dim sequence As String = ""
        Dim fields() As String = Nothing
        ' Resets the page to the export-fields layout. The task data group is moved onto the
        ' export-fields group so that, when the task data page shows it, it takes the same place.
        GroupBoxExportFields.Visible = True
        With GroupBoxTaskDataOptions
            .Visible = False
            .Location = GroupBoxExportFields.Location
        End With

        Select Case m_selectedOptionsKey
            Case "16.117.0" ' export alertlist
                ' For export pages only values are gathered here; the controls are written after
                ' End Select.
                bHead = optionValues.ExportColumnHeaderAlertList
                sep = optionValues.ExportSeparatorAlertList
                sequence = optionValues.ExportItemSequenceAlertList
                ' fields available for alertlist export
                fields = New String() {"SN", "AN", "AT"}

            Case "16.116.0" ' export linklist
                bHead = optionValues.ExportColumnHeaderLinkList
                sep = optionValues.ExportSeparatorLinkList
                sequence = optionValues.ExportItemSequenceLinkList
                ' fields available for linklist export
                fields = New String() {"SN", "EID", "VID", "AN"}

            Case "16.115.0" ' export recorded data
                bHead = optionValues.ExportColumnHeaderMemory
                sep = optionValues.ExportSeparatorMemory
                sequence = optionValues.ExportItemSequenceMemory
                ' fields available for recorded data export
                fields = New String() {"SN", "DATE", "TIME", "EID", "VID", "AT", "TT"}

            ' Display pages take the full key list from a default-constructed sequence object of
            ' that list and fill ListViewDisplayFields, which has no separator or header controls.
            Case "16.113.0" ' display alertlist
                ' fill listview with display fields
                fillListViewWithExportFields(ListViewDisplayFields, optionValues.DisplayItemSequenceAlertList, (New CItemSequenceAlertListDisplay()).getAllItemKeys())
                ' Return skips the export-only code after End Select.
                Return

            Case "16.112.0" ' display linklist
                ' fill listview with display fields
                fillListViewWithExportFields(ListViewDisplayFields, optionValues.DisplayItemSequenceLinkList, (New CItemSequenceLinkListDisplay()).getAllItemKeys())
                Return

            Case "16.111.0" ' display recorded data
                ' fill listview with display fields
                fillListViewWithExportFields(ListViewDisplayFields, optionValues.DisplayItemSequenceMemory, (New CItemSequenceMemoryDisplay()).getAllItemKeys())
                Return

            ' The task data page has no field list, so the export-fields group is hidden and the
            ' prefix and suffix boxes are shown instead. Setting the text boxes raises their
            ' TextChanged handlers, which store the same values back because the key is already
            ' "16.119.0".
            Case "16.119.0" ' export taskdata
                ' special things for export taskdata
                GroupBoxExportFields.Visible = False
                TextBoxTaskDataPrefix.Text = optionValues.ExportPrefixTaskData
                TextBoxTaskDataSuffix.Text = optionValues.ExportSuffixTaskData
                GroupBoxTaskDataOptions.Visible = True
                bHead = optionValues.ExportColumnHeaderTaskData
                sep = optionValues.ExportSeparatorTaskData
                ' write groupboxes
                CheckBoxWriteColumnHeader.Checked = bHead
                fillComboBoxWithFieldSeparators(ComboBoxFieldSeparator, sep)
                Return

            Case Else
                Return
        End Select

        ' write groupboxes for export (display done e.g. above)
        CheckBoxWriteColumnHeader.Checked = bHead
        fillComboBoxWithFieldSeparators(ComboBoxFieldSeparator, sep)
        fillListViewWithExportFields(ListViewExportFields, sequence, fields)

    End Sub

    ''' <summary>
    ''' Reads the general options from their controls into optionValues. The EID formats are also
    ''' stored by their SelectedIndexChanged handlers; the check boxes and the update interval are
    ''' stored only here.
    ''' </summary>
    Private Sub controlsToValues()
        With optionValues
            .AutoSizeListColumns = CheckBoxAutoSizeListColumns.Checked

            ' CInt of a SelectedValue of Nothing gives 0, so an unbound or empty combo box stores
            ' format 0.
            .EidDisplayFormat = CInt(ComboBoxEidDisplayFormat.SelectedValue)
            .EidExportFormat = CInt(ComboBoxEidExportFormat.SelectedValue)

            ' reader settings
            If Not (CheckBoxReaderSettingsShowAll.Checked = .ReaderSettingsShowAllSettings) Then
                ' Only a real change is stored and broadcast; if the check box still matches the
                ' stored value, nothing is sent.
                .ReaderSettingsShowAllSettings = CheckBoxReaderSettingsShowAll.Checked
                ' Stored before the broadcast, so its receivers read the new value.
                mySettings.ReaderSettingsShowAll = .ReaderSettingsShowAllSettings
                myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED)
            End If

            ' program update options
            If myAppSettings.hasFeatureCheckForProgramUpdate Then .ProgramUpdateInterval = CType(ComboBoxProgramUpdateInterval.SelectedValue, CConstants.ProgramUpdateInterval)
        End With
    End Sub

    ''' <summary>
    ''' Runs on each close of the form, whether through OK, Cancel, the window's close button or an
    ''' update request, so every close sends the modal-window-closed broadcast.
    ''' </summary>
    Private Sub FormOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_MODAL_WINDOW_CLOSED)
    End Sub

    ''' <summary>
    ''' Builds the fixed page tree. Each node's Name is its key and its Tag is the TabPage shown for
    ''' it. The list pages of a group share one TabPage, so the key, not the page, tells them apart.
    ''' The reader-settings and program-update nodes are added only when the reader settings or app
    ''' settings allow them.
    ''' </summary>
    Private Sub initSelectionTree()
        With TreeView1
            .ImageList = ImageList16_senselink
            .ShowLines = False
            .ShowRootLines = False
            .FullRowSelect = True
            .HideSelection = False

            ' The group nodes are found again below by key through Nodes("..."), so every key must
            ' be added exactly once.
            .Nodes.Clear()

            '1
            .Nodes.Add(newNode("16.110.0", "Data Display Options", "display", "display", TabPageDisplayOptions))
            .Nodes("16.110.0").Nodes.Add(newNode("16.111.0", "Recorded Data", "", "arrow_right_green", TabPageDisplayListOptions))
            .Nodes("16.110.0").Nodes.Add(newNode("16.112.0", "Linklist", "", "arrow_right_green", TabPageDisplayListOptions))
            .Nodes("16.110.0").Nodes.Add(newNode("16.113.0", "Alerlist", "", "arrow_right_green", TabPageDisplayListOptions))

            '2
            .Nodes.Add(newNode("16.114.0", "Data Export Options", "export", "export", TabPageExportOptions))
            .Nodes("16.114.0").Nodes.Add(newNode("16.115.0", "Recorded Data", "", "arrow_right_green", TabPageExportListoptions))
            .Nodes("16.114.0").Nodes.Add(newNode("16.116.0", "Linklist", "", "arrow_right_green", TabPageExportListoptions))
            .Nodes("16.114.0").Nodes.Add(newNode("16.117.0", "Alerlist", "", "arrow_right_green", TabPageExportListoptions))
            .Nodes("16.114.0").Nodes.Add(newNode("16.119.0", "Taskdata", "", "arrow_right_green", TabPageExportListoptions))

            '3
            If (myReaderSettings.AllowShowAllParameterSettings) Then
                .Nodes.Add(newNode("16.118.0", "Reader Settings Options", "readersettings", "readersettings", TabPageReaderSettingsOptions))
            End If

            If myAppSettings.hasFeatureCheckForProgramUpdate Then
                .Nodes.Add(newNode("16.120.0", "Program Update Options", "update16", "update16", TabPageProgramUpdateOptions))
            End If

            ' Every node is expanded here, and BeforeCollapse cancels every collapse, so all pages
            ' stay listed in the tree.
            .ExpandAll()
        End With
    End Sub

    ''' <summary>
    ''' Builds a tree node whose Name is the key, used later by Nodes.Find and the page Select Case
    ''' blocks. An empty image key is replaced by "noimage", the blank 1x1 bitmap that initGUI
    ''' registers, so child nodes without an image show nothing instead of the tree's default image.
    ''' </summary>
    Private Function newNode(ByVal key As String, ByVal text As String, ByVal imageKey As String, ByVal selectedImageKey As String, ByVal tag As Object) As TreeNode
        Dim n As TreeNode
        n = New TreeNode(text)
        n.Name = key
        With n
            If imageKey = String.Empty Then imageKey = "noimage"
            If selectedImageKey = String.Empty Then selectedImageKey = "noimage"

            .ImageKey = imageKey
            .SelectedImageKey = selectedImageKey
            .Tag = tag
        End With

        Return n
    End Function

    ''' <summary>
    ''' Chooses the two header pictures for the page in m_selectedOptionsKey. The first picture
    ''' shows the group and the second shows the list, or is cleared on group pages; any unknown key
    ''' clears both.
    ''' </summary>
    Private Sub showIcons()
        ' show images for selected tree view entry
        Select Case m_selectedOptionsKey
            Case "16.110.0"
                PictureBox1.Image = image_iconMonitor_48
                PictureBox2.Image = Nothing

            Case "16.113.0"
                PictureBox1.Image = image_iconMonitor_48
                PictureBox2.Image = image_alertlist_48

            Case "16.112.0"
                PictureBox1.Image = image_iconMonitor_48
                PictureBox2.Image = image_linklist_48

            Case "16.111.0"
                PictureBox1.Image = image_iconMonitor_48
                PictureBox2.Image = image_memory_48


            Case "16.114.0"
                PictureBox1.Image = image_menuItemExportExcel_48
                PictureBox2.Image = Nothing

            Case "16.117.0"
                PictureBox1.Image = image_menuItemExportExcel_48
                PictureBox2.Image = image_alertlist_48

            Case "16.116.0"
                PictureBox1.Image = image_menuItemExportExcel_48
                PictureBox2.Image = image_linklist_48

            Case "16.115.0"
                PictureBox1.Image = image_menuItemExportExcel_48
                PictureBox2.Image = image_memory_48


            Case "16.118.0"
                PictureBox1.Image = image_readerSettings_48
                PictureBox2.Image = Nothing

            Case "16.120.0"
                PictureBox1.Image = image_programupdate_48
                PictureBox2.Image = Nothing
                ' The program update page also fills the two pictures on its own page.
                PictureBoxSearchUpdateNow.Image = image_programupdate_48
                PictureBoxProgramUpdateInterval.Image = image_programupdateinterval_48

            Case "16.119.0"
                PictureBox1.Image = image_menuItemExportExcel_48
                PictureBox2.Image = image_taskdata_48

            Case Else
                PictureBox1.Image = Nothing
                PictureBox2.Image = Nothing
        End Select
    End Sub

    Private Sub FormOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' form caused flickering redrawing while load
        ' => make width different than planned width
        ' => resize after load will make real width
        Width += 1

        CenterToParent()

        ' Order matters here. initGUI binds the combo boxes and builds the tree before
        ' mySettingsToOptionValues fills optionValues. valuesToControls then runs with bUpdating
        ' set, so the events it raises neither rebuild previews nor read list orders back.
        initGUI()
        mySettingsToOptionValues()

        bUpdating = True
        valuesToControls()
        bUpdating = False

        If (translationToolActive) Then addTranslationMouseHandlers(Me)

        ' setCaptions runs after valuesToControls, so re-binding the EID combo boxes restores the
        ' index that was already chosen from the stored settings.
        setCaptions()

        ' resize after load
        Width -= 1
    End Sub

    Private Sub initGUI()
        ' Registers the blank image under the key "noimage" before the tree is built, because
        ' newNode gives that key to nodes without an image.
        ImageList16_senselink.Images.Add("noimage", New Bitmap(1, 1))
        initSelectionTree()
        initListView(ListViewExportFields)
        initListView(ListViewDisplayFields)

        initListViewPreview()

        ' set tab control appearance
        With TabControlOptions
            .SizeMode = TabSizeMode.Fixed
            ' Fixed tab size with an item height of one pixel collapses the tab headers, so pages
            ' are switched only through the tree by selectTabPage.
            .ItemSize = New Size(0, 1)
            .Appearance = TabAppearance.Normal
        End With

        fillComboBoxesEidFormat()

        ' The interval combo box is bound only when the update feature exists. The same condition
        ' adds its tree node and lets controlsToValues read it.
        If myAppSettings.hasFeatureCheckForProgramUpdate Then fillComboProgramUpdateInterval()

    End Sub

#Region "Init stuff"
    '----------------------------------------------------------------------------
    ' Init stuff
    '----------------------------------------------------------------------------
    Private Sub fillComboBoxesEidFormat()
        ' Binding needs the translated names, so nothing is bound until the string table is ready;
        ' until then the combo boxes stay empty and controlsToValues reads 0 from them.
        If Not (string_table_initialized) Then Return

        fillComboBoxEidFormat(ComboBoxEidExportFormat)
        fillComboBoxEidFormat(ComboBoxEidDisplayFormat)
    End Sub

    ''' <summary>
    ''' Binds the combo box to a fresh format list, showing Name and returning ItemData as
    ''' SelectedValue. A new BindingContext keeps this box's selection independent of any other
    ''' control bound through the form's context.
    ''' </summary>
    Private Sub fillComboBoxEidFormat(ByVal cb As ComboBox)
        With cb
            .DataSource = eidFormats()
            .DisplayMember = "Name"
            .ValueMember = "ItemData"
            .BindingContext = New BindingContext()
        End With
    End Sub

    ''' <summary>
    ''' Re-binding reloads the translated names but can change the selection. Restoring the saved
    ''' index puts it back, and the SelectedIndexChanged handler then stores that entry's value
    ''' again. Example: with index 2 selected, the box shows index 2 again after the refresh.
    ''' </summary>
    Private Sub updateCaptionsComboBoxEidFormat(ByVal cb As ComboBox)
        Dim si As Integer = cb.SelectedIndex
        fillComboBoxEidFormat(cb)
        cb.SelectedIndex = si
    End Sub

    ''' <summary>
    ''' Also refreshes the two example labels, whose text comes from the bound entries.
    ''' </summary>
    Private Sub updateCaptionsComboBoxesEidFormat()
        If Not (string_table_initialized) Then Return

        updateCaptionsComboBoxEidFormat(ComboBoxEidDisplayFormat)
        updateCaptionsComboBoxEidFormat(ComboBoxEidExportFormat)

        ' update labels showing example eid
        update_labelEidDisplayFormatExample()
        update_labelEidExportFormatExample()
    End Sub

    ''' <summary>
    ''' Bound like the EID combo boxes, with Name shown and ItemData as value; valuesToControls then
    ''' selects the stored interval by that value.
    ''' </summary>
    Private Sub fillComboProgramUpdateInterval()
        With ComboBoxProgramUpdateInterval
            .DataSource = programUpdateIntervals()
            .DisplayMember = "Name"
            .ValueMember = "ItemData"
            .BindingContext = New BindingContext()
        End With
    End Sub

    ''' <summary>
    ''' Shared setup for the two field list views: single selection, grid lines and no header row.
    ''' The first column, which must already exist, is stretched to a client width.
    ''' </summary>
    Private Sub initListView(ByVal lv As ListView)
        With lv
            .MultiSelect = False
            .GridLines = True
            .FullRowSelect = True
            .HideSelection = False
            .HeaderStyle = ColumnHeaderStyle.None

            .Columns(0).Width = ListViewDisplayFields.ClientRectangle.Width
        End With
    End Sub

    ''' <summary>
    ''' The preview fills its parent, and users cannot drag columns, so the column order shown comes
    ''' only from the stored sequence.
    ''' </summary>
    Private Sub initListViewPreview()
        With ListViewPreview
            .MultiSelect = False
            .GridLines = True
            .FullRowSelect = True
            .Dock = DockStyle.Fill
            .AllowColumnReorder = False
        End With
    End Sub

    ''' <summary>
    ''' The form Tag identifies the form for broadcasts, and each control gets a numeric id. The
    ''' numbers are grouped per page: 10s for the display EID format and list options, 20s for the
    ''' display field list and preview, 30s for the export EID format and task data labels, 40s for
    ''' the export field options, 50s for reader settings, 60s for program updates, and 101 and 102
    ''' for the main buttons.
    ''' </summary>
    Private Sub setMyTags()
        ' tag for boradcasting
        Me.Tag = FormID.FID_OPTIONS

        GroupBoxEidDisplayFormat.Tag = 10
        ComboBoxEidDisplayFormat.Tag = 11
        LabelEidDisplayFormatExample.Tag = 12

        GroupBoxDisplayListOptions.Tag = 13
        CheckBoxAutoSizeListColumns.Tag = 14

        GroupBoxFieldsDisplayed.Tag = 20
        ButtonFieldUpDisplay.Tag = 21
        ButtonFieldDownDisplay.Tag = 22

        GroupBoxExamplePreviewDisplay.Tag = 23
        ButtonSetStandardDisplay.Tag = 24

        GroupBoxEidExportFormat.Tag = 30
        ComboBoxEidExportFormat.Tag = 31
        LabelEidExportFormatExample.Tag = 32

        LabelTaskDataPrefix.Tag = 38
        LabelTaskDataSuffix.Tag = 39

        GroupBoxExportFields.Tag = 40
        ButtonFieldUpExport.Tag = 41
        ButtonFieldDownExport.Tag = 42

        GroupBoxFieldSeparator.Tag = 43
        ComboBoxFieldSeparator.Tag = 44

        GroupBoxExportOptions.Tag = 45
        CheckBoxWriteColumnHeader.Tag = 46

        GroupBoxExamplePreviewExport.Tag = 47
        ButtonSetStandardExport.Tag = 48


        ' reader settings
        GroupBoxReaderSettingsOptions.Tag = 50
        CheckBoxReaderSettingsShowAll.Tag = 51

        ' program update options
        GroupBoxProgramUpdateOptions.Tag = 60
        ComboBoxProgramUpdateInterval.Tag = 61

        GroupBoxSearchUpdateNow.Tag = 62
        ButtonSearchUpdateNow.Tag = 63


        ButtonOK.Tag = 101
        ButtonCancel.Tag = 102
    End Sub
#End Region ' "Init stuff"

#Region "Main buttons handling"
    '----------------------------------------------------------------------------
    ' Main buttons handling
    '----------------------------------------------------------------------------
    Private Sub OnCancel()
        ' Only the dialog result is set; optionValues is never copied back, so every edit made in
        ' the dialog is dropped.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OnOK()
        ' controlsToValues must run first, because it stores the control values that no handler
        ' has stored yet. optionValuesToMySettings then copies the whole structure and compares it
        ' with mySettings to decide which broadcasts to send.
        controlsToValues()
        optionValuesToMySettings()

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        OnCancel()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        OnOK()
    End Sub
#End Region ' "Main buttons handling"
#End Region ' "Private Method Definitions"

#Region "Public Methods"
    '----------------------------------------------------------------------------
    ' Public methods
    '----------------------------------------------------------------------------

    Friend Sub New(ByVal tvKey As String)
        ' Opens the dialog on a given page. The key is kept until Shown selects the node, but
        ' Load's valuesToControls already fills the list-option controls for it, since it reads
        ' m_selectedOptionsKey.
        Me.New()
        m_selectedOptionsKey = tvKey
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Set mytags so getCaption() knows the text id
        setMyTags()
    End Sub

    Private Sub ButtonSetStandar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Passes the form's Tag, set in setMyTags, as the form id for caption registration.
    ''' </summary>
    Public Sub registerCaptions()
        registerCaptions_form(Me, ToolTip1, CType(Me.Tag, String))
    End Sub

    ''' <summary>
    ''' The tree captions are updated before updateTitleCaption, so the page title is built from the
    ''' node texts just refreshed.
    ''' </summary>
    Public Sub setCaptions()
        setCaptions_form(Me, ToolTip1)
        ToolTip1.ShowAlways = translationToolActive
        tv_updateCaptions(TreeView1)

        ' update listviews with export fields
        updateListViewWithExportFields(ListViewDisplayFields)
        updateListViewWithExportFields(ListViewExportFields)

        updateTitleCaption()

        ' no TabPages to translate

        updateCaptionsComboBoxesEidFormat()

        ' set caption for the form ... because form caption is not stored in s string table file
        Me.Text = getCaption("16.0")
    End Sub

#End Region ' "Public Methods"

#Region "List: Selection tree (treeview)"
    '----------------------------------------------------------------------------
    ' List "TreeView1": selection tree (treeview)
    '----------------------------------------------------------------------------
    Private Sub selectNode(ByVal key As String)
        Dim tn() As TreeNode

        ' Nodes.Find with True searches all levels. The first match is selected, which raises
        ' AfterSelect and so shows the page. The key must be one built in initSelectionTree, since
        ' tn(0) is read without a check.
        tn = TreeView1.Nodes.Find(key, True)
        TreeView1.SelectedNode = tn(0)
    End Sub

    ''' <summary>
    ''' Builds "Group : Page" from the selected node and its parent, or just the node text for a
    ''' top-level node. Example: the recorded data export node gives "Data Export Options : Recorded
    ''' Data" before translation.
    ''' </summary>
    Private Sub updateTitleCaption()
        Dim node As TreeNode = TreeView1.SelectedNode
        If node Is Nothing Then Return

        Dim c As String = ""
        Dim parentNode As TreeNode = node.Parent
        If parentNode IsNot Nothing Then
            c = parentNode.Text & " : "
        End If

        c += node.Text
        LabelPageTitle.Text = c
    End Sub

    ''' <summary>
    ''' Called on every tree selection. bUpdating stays set while the page is switched and its list
    ''' controls are filled, so their change events store values without rebuilding the preview;
    ''' showPreview then runs once at the end for the new page.
    ''' </summary>
    Private Sub selectTabPage(ByVal node As TreeNode)

        ' select tab page for selected treeview entry
        bUpdating = True
        CGuiHelper.selectTabPageInTabControl(CType(node.Tag, TabPage))

        Dim c As String = ""
        Dim parentNode As TreeNode = node.Parent
        If parentNode IsNot Nothing Then
            c = parentNode.Text & " : "
        End If

        c += node.Text
        LabelPageTitle.Text = c

        ' show images for selected tree view entry
        m_selectedOptionsKey = TreeView1.SelectedNode.Name
        showIcons()
        valuesToControls_listOptions()
        bUpdating = False

        showPreview()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        selectTabPage(e.Node)
        ' Focus goes back to the tree after the page switch, so keyboard navigation continues
        ' there.
        TreeView1.Select()
    End Sub

    Private Sub TreeView1_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeCollapse
        ' Keeps the tree fully expanded by cancelling every collapse request.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Lines Panel2 up with Panel1 and places the tab control just below the page title,
    ''' overlapping it by 5 pixels and widened by 2 for the border; the tab control's height is what
    ''' remains. Example: a title height of 25 and a panel height of 400 give top 20 and height 380.
    ''' </summary>
    Private Sub FormOptions_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With Panel2
            .Top = Panel1.Top
            .Height = Panel1.Height

            Dim h As Integer = LabelPageTitle.Height - 5
            Dim panelHeight As Integer = Panel2.Height
            With TabControlOptions
                .Left = 0
                .Width = Panel2.Width + 2 ' 2 = border line width
                .Top = h
                .Height = panelHeight - h
            End With 'tab
        End With 'Panel2
    End Sub

    ''' <summary>
    ''' Updates the example label and stores the chosen format at once, so the display preview uses
    ''' it without waiting for OK. A null SelectedItem changes nothing.
    ''' </summary>
    Private Sub ComboBoxEidDisplayFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEidDisplayFormat.SelectedIndexChanged
        Dim l As ListItem =
                CType(ComboBoxEidDisplayFormat.SelectedItem, ListItem)
        If Not (l Is Nothing) Then
            LabelEidDisplayFormatExample.Text = String.Format("( {0} )", sampleTagNumber(CType(l.ItemData, CAppSettings.enumEidFormats)))

            ' save new value
            optionValues.EidDisplayFormat = l.ItemData
        End If
    End Sub

    ''' <summary>
    ''' Refreshes only the label and stores no value; it is called after the captions are
    ''' re-applied.
    ''' </summary>
    Private Sub update_labelEidDisplayFormatExample()
        Dim l As ListItem =
                CType(ComboBoxEidDisplayFormat.SelectedItem, ListItem)
        If Not (l Is Nothing) Then
            LabelEidDisplayFormatExample.Text = String.Format("( {0} )", sampleTagNumber(CType(l.ItemData, CAppSettings.enumEidFormats)))
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the display format handler, for the export format used by the link list,
    ''' recorded data and task data previews.
    ''' </summary>
    Private Sub ComboBoxEidExportFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEidExportFormat.SelectedIndexChanged
        Dim l As ListItem =
                CType(ComboBoxEidExportFormat.SelectedItem, ListItem)
        If Not (l Is Nothing) Then
            LabelEidExportFormatExample.Text = String.Format("( {0} )", sampleTagNumber(CType(l.ItemData, CAppSettings.enumEidFormats)))

            ' save new value
            optionValues.EidExportFormat = l.ItemData
        End If
    End Sub

    Private Sub update_labelEidExportFormatExample()
        Dim l As ListItem =
                CType(ComboBoxEidExportFormat.SelectedItem, ListItem)
        If Not (l Is Nothing) Then
            LabelEidExportFormatExample.Text = String.Format("( {0} )", sampleTagNumber(CType(l.ItemData, CAppSettings.enumEidFormats)))
        End If
    End Sub

    ''' <summary>
    ''' Runs once the form is visible. Selecting the node raises AfterSelect, which shows the page
    ''' and builds its preview; without a key no node is selected here.
    ''' </summary>
    Private Sub FormOptions_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' select tree view node if given in constructor call
        If m_selectedOptionsKey <> "" Then selectNode(m_selectedOptionsKey)
    End Sub

    ''' <summary>
    ''' The combo box text is used, not its selected item, so a separator the user types counts as
    ''' well.
    ''' </summary>
    Private Function getFieldSeparator() As String
        Return ComboBoxFieldSeparator.Text
    End Function

    ''' <summary>
    ''' Stores the separator for the current export page; display and group pages have no separator
    ''' and store nothing. It is called from both SelectedIndexChanged and TextChanged, so picked
    ''' and typed separators are handled alike.
    ''' </summary>
    Private Sub FieldSeparatorChanged()
        Select Case m_selectedOptionsKey
            Case "16.117.0"
                optionValues.ExportSeparatorAlertList = getFieldSeparator()

            Case "16.116.0"
                optionValues.ExportSeparatorLinkList = getFieldSeparator()

            Case "16.115.0"
                optionValues.ExportSeparatorMemory = getFieldSeparator()

            Case "16.119.0"
                optionValues.ExportSeparatorTaskData = getFieldSeparator()

        End Select

        showPreview()
    End Sub

    Private Sub ComboBoxFieldSeparator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFieldSeparator.SelectedIndexChanged
        FieldSeparatorChanged()
    End Sub

    ''' <summary>
    ''' Reads the field order of the current page from its list view into the matching sequence,
    ''' then normalises all six sequences. The task data page and group pages read nothing here.
    ''' </summary>
    Private Sub getItemSequence()
        Select Case m_selectedOptionsKey
            Case "16.117.0"
                optionValues.ExportItemSequenceAlertList = getStrSequenceFromListView(ListViewExportFields)

            Case "16.116.0"
                optionValues.ExportItemSequenceLinkList = getStrSequenceFromListView(ListViewExportFields)

            Case "16.115.0"
                optionValues.ExportItemSequenceMemory = getStrSequenceFromListView(ListViewExportFields)

            Case "16.113.0"
                optionValues.DisplayItemSequenceAlertList = getStrSequenceFromListView(ListViewDisplayFields)

            Case "16.112.0"
                optionValues.DisplayItemSequenceLinkList = getStrSequenceFromListView(ListViewDisplayFields)

            Case "16.111.0"
                optionValues.DisplayItemSequenceMemory = getStrSequenceFromListView(ListViewDisplayFields)

        End Select
        check_option_values_itemSequences()
    End Sub


    ''' <summary>
    ''' A checked item changes the exported fields, so the preview, which reads the list back
    ''' through getItemSequence, is rebuilt.
    ''' </summary>
    Private Sub ListViewExportFields_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles ListViewExportFields.ItemChecked
        showPreview()
    End Sub

    Private Sub ButtonFieldUpExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFieldUpExport.Click
        listViewMoveItem(ListViewExportFields, True)
        showPreview()
    End Sub

    ''' <summary>
    ''' Does nothing while bUpdating is set. Otherwise it first stores the list order of the current
    ''' page, so each preview builder reads the sequence just edited. It then rebuilds the preview
    ''' for the page's key; any other key empties the export preview text box.
    ''' </summary>
    Private Sub showPreview()

        If Not bUpdating Then
            getItemSequence()
            Select Case m_selectedOptionsKey
                Case "16.117.0"
                    updatePreviewAlertListExport()

                Case "16.116.0"
                    updatePreviewLinkListExport()

                Case "16.115.0"
                    updatePreviewMemoryExport()

                Case "16.113.0",
                     "16.112.0",
                     "16.111.0"
                    updatePreviewDisplay()

                Case "16.119.0"
                    updatePreviewTaskdataExport()

                Case Else
                    TextBoxExamplePreviewExport.Text = ""

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Separators may be held as the placeholder texts modExport.textTab and modExport.textSpace.
    ''' The preview turns them into a real tab and space so the sample lines show the actual
    ''' characters.
    ''' </summary>
    Private Function replaceSpaceAndTab(ByVal s As String) As String
        s = s.Replace(modExport.textTab, Global.Microsoft.VisualBasic.vbTab)
        s = s.Replace(modExport.textSpace, " ")
        Return s
    End Function

    ' update preview controls because sometimes new language strings are needed
    Private Sub updatePreviewAlertListExport()
        ' The header line is built only when the header option is on. The three sample rows use
        ' fixed numbers and translated alert texts, and each is passed through the current
        ' sequence and separator.
        Dim sb As System.Text.StringBuilder = New StringBuilder()
        With optionValues
            If .ExportColumnHeaderAlertList Then sb.AppendLine(buildColumnHeadersAlertList(.ExportItemSequenceAlertList, .ExportSeparatorAlertList))

            sb.AppendLine(buildPreviewLineAlertListExport("1", "1", getCaption("16.220.0")))
            sb.AppendLine(buildPreviewLineAlertListExport("2", "25", getCaption("16.221.0")))
            sb.AppendLine(buildPreviewLineAlertListExport("3", "26", getCaption("16.222.0")))

            TextBoxExamplePreviewExport.Text = replaceSpaceAndTab(sb.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Passes the edited alert list sequence and separator to modExport.buildExportLine_alertList
    ''' for one sample row.
    ''' </summary>
    Private Function buildPreviewLineAlertListExport(strSn As String, strAn As String, strAt As String) As String
        Return modExport.buildExportLine_alertList(optionValues.ExportItemSequenceAlertList, strSn, strAn, strAt, optionValues.ExportSeparatorAlertList)
    End Function

    ' update preview controls because sometimes new language strings are needed
    Private Sub updatePreviewLinkListExport()
        ' The sample EIDs are formatted in the export format, so changing that format on the
        ' general page also changes this preview.
        Dim eidUdt1 As String =
                (New CTagNumber(exampleEid1)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))
        Dim eidUdt2 As String =
                (New CTagNumber(exampleEid2)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))
        Dim eidUdt3 As String =
                (New CTagNumber(exampleEid3)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))

        Dim sb As StringBuilder = New StringBuilder()
        With optionValues
            If .ExportColumnHeaderLinkList Then sb.AppendLine(buildColumnHeadersLinkList(.ExportItemSequenceLinkList, .ExportSeparatorLinkList))

            sb.AppendLine(buildPreviewLineLinkListExport("1", eidUdt1, "12345678", "0"))
            sb.AppendLine(buildPreviewLineLinkListExport("2", eidUdt2, getCaption("16.223.0"), "11"))
            ' The third row has an empty VID, showing how an empty field appears between
            ' separators.
            sb.AppendLine(buildPreviewLineLinkListExport("3", eidUdt3, "", "0"))

            TextBoxExamplePreviewExport.Text = replaceSpaceAndTab(sb.ToString)
        End With
    End Sub

    Private Function buildPreviewLineLinkListExport(strSn As String, strEid As String, strVid As String, strAn As String) As String
        Return modExport.buildExportLine_linkList(optionValues.ExportItemSequenceLinkList, strSn, strEid, strVid, strAn, optionValues.ExportSeparatorLinkList)
    End Function

    Private Sub updatePreviewMemoryExport()
        Dim eidUdt1 As String =
                (New CTagNumber(exampleEid1)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))
        Dim eidUdt2 As String =
                (New CTagNumber(exampleEid2)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))
        Dim eidUdt3 As String =
                (New CTagNumber(exampleEid3)).strTagNumber(CType(optionValues.EidExportFormat, CAppSettings.enumEidFormats))

        ' Fixed sample timestamps; their date and time strings follow the current culture's short
        ' date and long time formats.
        Dim s As Date = New Date(2017, 3, 30, 12, 30, 59)
        Dim s2 As Date = New Date(2017, 3, 30, 12, 34, 59)
        Dim s3 As Date = New Date(2017, 3, 30, 14, 49, 59)
        Dim sb As StringBuilder = New StringBuilder()

        With optionValues

            If .ExportColumnHeaderMemory Then sb.AppendLine(buildColumnHeadersMemory(.ExportItemSequenceMemory, .ExportSeparatorMemory))

            ' With joined data, the first two rows use the longer overload, which also fills the
            ' weight, barcode, barcode type and temperature fields; the third row keeps the short
            ' form in both branches.
            If (myAppSettings.hasFeatureJoinedData) Then
                sb.AppendLine(buildPreviewLine("1", s.ToShortDateString, s.ToLongTimeString, eidUdt1, "12345678", "", getCaption("6.140.2"), "240.5Kg", "", "", "T35.1C"))
                sb.AppendLine(buildPreviewLine("2", s2.ToShortDateString, s2.ToLongTimeString, eidUdt2, getCaption("16.223.0"), getCaption("16.221.0"), getCaption("6.140.3"), "", "402221027183", "EAN-13", ""))
                sb.AppendLine(buildPreviewLine("3", s3.ToShortDateString, s3.ToLongTimeString, eidUdt3, "", "", getCaption("6.140.3")))

            Else
                sb.AppendLine(buildPreviewLine("1", s.ToShortDateString, s.ToLongTimeString, eidUdt1, "12345678", "", getCaption("6.140.2")))
                sb.AppendLine(buildPreviewLine("2", s2.ToShortDateString, s2.ToLongTimeString, eidUdt2, getCaption("16.223.0"), getCaption("16.221.0"), getCaption("6.140.3")))
                sb.AppendLine(buildPreviewLine("3", s3.ToShortDateString, s3.ToLongTimeString, eidUdt3, "", "", getCaption("6.140.3")))

            End If

            TextBoxExamplePreviewExport.Text = sb.ToString
        End With
    End Sub

    ''' <summary>
    ''' Seven-value overload for rows without joined-data fields; the other overload adds four more
    ''' fields.
    ''' </summary>
    Private Function buildPreviewLine(ByVal strSn As String, ByVal strDate As String, ByVal strTime As String, ByVal strEid As String, ByVal strVid As String, ByVal strAt As String, ByVal strTagType As String) As String
        Return modExport.buildExportLine_memory(optionValues.ExportItemSequenceMemory, strSn, strDate, strTime, strEid, strVid, strAt, strTagType, optionValues.ExportSeparatorMemory)
    End Function

    Private Function buildPreviewLine(ByVal strSn As String, ByVal strDate As String, ByVal strTime As String, ByVal strEid As String, ByVal strVid As String, ByVal strAt As String, ByVal strTagType As String, ByVal strJdWeight As String, ByVal strJdBarcode As String, ByVal strJdBarcodeType As String, ByVal strJdTemperature As String) As String
        Return modExport.buildExportLine_memory(optionValues.ExportItemSequenceMemory, strSn, strDate, strTime, strEid, strVid, strAt, strTagType, strJdWeight, strJdBarcode, strJdBarcodeType, strJdTemperature, optionValues.ExportSeparatorMemory)
    End Function

    Private Sub updatePreviewTaskdataExport()

        ' Task data has no field sequence. The preview uses fixed lines in which "[", "]" and "|"
        ' stand for prefix, suffix and separator; buildPreviewLineTaskdataExport replaces them.
        Dim columnHeaders As String = "[Field#1|Field#2|Field#3|Field#4|Field#5|Field#6|Field#7]"

        ' build eid in selected eid format
        Dim eidFormat As Integer = optionValues.EidExportFormat
        ' For READER_FORMAT the format is taken from the reader's EidDownloadFormat parameter; a
        ' negative result falls back to format 0.
        If eidFormat = CAppSettings.enumEidFormats.READER_FORMAT Then
            eidFormat = myReaderSettings.getParameterIntValueFromKey("EidDownloadFormat")
            If eidFormat < 0 Then eidFormat = 0
        End If
        ' The sample tags are formatted with the format resolved above.
        Dim eidUdt1 As String = sampleTagNumber("1004000744100007569701", CType(eidFormat, CAppSettings.enumEidFormats))
        Dim eidUdt3 As String = sampleTagNumber("1004000744100007569934", CType(eidFormat, CAppSettings.enumEidFormats))
        Dim eidUdt4 As String = sampleTagNumber("1004000745100007569882", CType(eidFormat, CAppSettings.enumEidFormats))

        Dim item1 As String = "[" & eidUdt1 & "|139MA0046|2|016|H|01092011|19052019]"
        Dim item3 As String = "[" & eidUdt3 & "|139MA0046|2|123|H|27082012|19052019]"
        Dim item4 As String = "[" & eidUdt4 & "|139MA0044|2|016|H|11042014|19052019]"


        Dim sb As StringBuilder = New StringBuilder()
        With optionValues

            ' The header line goes through the same substitution as the data lines.
            If .ExportColumnHeaderTaskData Then
                sb.AppendLine(buildPreviewLineTaskdataExport(columnHeaders))
            End If

            sb.AppendLine(buildPreviewLineTaskdataExport(item1))
            sb.AppendLine(buildPreviewLineTaskdataExport(item3))
            sb.AppendLine(buildPreviewLineTaskdataExport(item4))

            TextBoxExamplePreviewExport.Text = replaceSpaceAndTab(sb.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Replaces the brackets first and the bars last, so a bar inside the prefix or suffix also
    ''' becomes the separator. Example: an empty prefix and suffix with separator ";" turn "[A|B]"
    ''' into "A;B", while prefix "|" with separator ";" turns "[A" into ";A".
    ''' </summary>
    Private Function buildPreviewLineTaskdataExport(ByVal strLine As String) As String
        strLine = strLine.Replace("[", optionValues.ExportPrefixTaskData)
        strLine = strLine.Replace("]", optionValues.ExportSuffixTaskData)

        strLine = strLine.Replace("|", optionValues.ExportSeparatorTaskData)

        Return strLine
    End Function

    Private Sub ButtonFieldDownExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFieldDownExport.Click
        listViewMoveItem(ListViewExportFields, False)
        showPreview()
    End Sub

    ''' <summary>
    ''' Keeps required fields checked: AN and AT on the alert list display page and EID on the link
    ''' list display page. Setting Checked back to True raises ItemChecked again, which sets the
    ''' already checked item and returns. The Return also skips the preview for these items, while
    ''' the same names on other pages leave the Select and rebuild the preview.
    ''' </summary>
    Private Sub ListViewDisplayFields_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListViewDisplayFields.ItemChecked
        With e.Item
            Select Case .Name

                ' alertlist: always show AN and AT
                Case "AN"
                    If m_selectedOptionsKey <> "16.113.0" Then
                        Exit Select
                    End If
                    .Checked = True
                    Return

                Case "AT"
                    If m_selectedOptionsKey <> "16.113.0" Then
                        Exit Select
                    End If
                    .Checked = True
                    Return

                    ' linklist: should always have a eid
                Case "EID"
                    If m_selectedOptionsKey <> "16.112.0" Then
                        Exit Select
                    End If
                    .Checked = True
                    Return

            End Select
        End With
        showPreview()
    End Sub

    ''' <summary>
    ''' The new order is stored before the preview is rebuilt, and showPreview stores it again when
    ''' bUpdating is not set.
    ''' </summary>
    Private Sub ButtonFieldUpDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFieldUpDisplay.Click
        listViewMoveItem(ListViewDisplayFields, True)

        getItemSequence()
        showPreview()
    End Sub

    Private Sub ButtonFieldDownDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFieldDownDisplay.Click
        listViewMoveItem(ListViewDisplayFields, False)

        getItemSequence()
        showPreview()
    End Sub

    ''' <summary>
    ''' Stores the header flag for the current export page; display and group pages store nothing.
    ''' The event is also raised when valuesToControls_listOptions sets the check box, which writes
    ''' the page's own value back.
    ''' </summary>
    Private Sub CheckBoxWriteColumnHeader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWriteColumnHeader.CheckedChanged
        Select Case m_selectedOptionsKey
            Case "16.117.0"
                optionValues.ExportColumnHeaderAlertList = CheckBoxWriteColumnHeader.Checked

            Case "16.116.0"
                optionValues.ExportColumnHeaderLinkList = CheckBoxWriteColumnHeader.Checked

            Case "16.115.0"
                optionValues.ExportColumnHeaderMemory = CheckBoxWriteColumnHeader.Checked

            Case "16.119.0"
                optionValues.ExportColumnHeaderTaskData = CheckBoxWriteColumnHeader.Checked

        End Select

        showPreview()
    End Sub

    ''' <summary>
    ''' TextChanged fires on each edit of the separator box, so the preview follows every keystroke.
    ''' </summary>
    Private Sub ComboBoxFieldSeparator_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxFieldSeparator.TextChanged
        FieldSeparatorChanged()
    End Sub

    ''' <summary>
    ''' Resets only the options of the current page to their standard values; group pages are
    ''' unchanged. The recorded-data sequences use the joined-data standard when that feature
    ''' exists. The standard export separator is ",", and task data gets no header and an empty
    ''' prefix and suffix.
    ''' </summary>
    Private Sub setStandardValues()
        Select Case m_selectedOptionsKey
            Case "16.117.0"
                optionValues.ExportSeparatorAlertList = ","
                optionValues.ExportColumnHeaderAlertList = True
                optionValues.ExportItemSequenceAlertList = New CItemSequenceAlertListExport().DefaultSequenceString

            Case "16.116.0"
                optionValues.ExportSeparatorLinkList = ","
                optionValues.ExportColumnHeaderLinkList = True
                optionValues.ExportItemSequenceLinkList = New CItemSequenceLinkListExport().DefaultSequenceString

            Case "16.115.0"
                optionValues.ExportSeparatorMemory = ","
                optionValues.ExportColumnHeaderMemory = True
                If myAppSettings.hasFeatureJoinedData Then
                    optionValues.ExportItemSequenceMemory = New CItemSequenceMemoryExport().Sequence_recordedDataStandard()
                Else
                    optionValues.ExportItemSequenceMemory = New CItemSequenceMemoryExport().DefaultSequenceString
                End If

                ' display
            Case "16.113.0"
                optionValues.DisplayItemSequenceAlertList = New CItemSequenceAlertListDisplay().DefaultSequenceString

            Case "16.112.0"
                optionValues.DisplayItemSequenceLinkList = New CItemSequenceLinkListDisplay().DefaultSequenceString

            Case "16.111.0"
                If myAppSettings.hasFeatureJoinedData Then
                    optionValues.DisplayItemSequenceMemory = New CItemSequenceMemoryDisplay().Sequence_recordedDataStandard()
                Else
                    optionValues.DisplayItemSequenceMemory = New CItemSequenceMemoryDisplay().DefaultSequenceString
                End If

                ' taskdata
            Case "16.119.0"
                optionValues.ExportSeparatorTaskData = ","
                optionValues.ExportColumnHeaderTaskData = False
                optionValues.ExportPrefixTaskData = ""
                optionValues.ExportSuffixTaskData = ""

        End Select
    End Sub

    ''' <summary>
    ''' The stored values are changed first and then written into the controls, whose change
    ''' handlers store them straight back; the preview is rebuilt last.
    ''' </summary>
    Private Sub ButtonSetStandardExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetStandardExport.Click
        setStandardValues()
        valuesToControls_listOptions()
        showPreview()
    End Sub

    ''' <summary>
    ''' Same steps as the export button, applied to the current display page.
    ''' </summary>
    Private Sub ButtonSetStandardDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetStandardDisplay.Click
        setStandardValues()
        valuesToControls_listOptions()
        showPreview()
    End Sub

#Region "Display-Example List View"
    '----------------------------------------------------------------------------
    ' Display-Example List View
    '----------------------------------------------------------------------------

    ' update preview controls for listview display
    Private Sub updatePreviewDisplay()
        ' Rebuilds the preview list view for the current display page. Columns are added in a
        ' fixed order, with captions taken from the alert list, link list and memory forms' column
        ' headers. They are then reordered by the edited sequence, and three sample rows are
        ' added.
        Dim is_alertList As Boolean
        Dim is_linkList As Boolean
        Dim is_memory As Boolean

        Dim eidUdt1 As String =
                (New CTagNumber(exampleEid1)).strTagNumber(CType(optionValues.EidDisplayFormat, CAppSettings.enumEidFormats))
        Dim eidUdt2 As String =
                (New CTagNumber(exampleEid2)).strTagNumber(CType(optionValues.EidDisplayFormat, CAppSettings.enumEidFormats))
        Dim eidUdt3 As String =
                (New CTagNumber(exampleEid3)).strTagNumber(CType(optionValues.EidDisplayFormat, CAppSettings.enumEidFormats))


        With ListViewPreview
            ' stop drawing list view and resize
            .SuspendLayout()
            ' Drawing is suspended during the rebuild and resumed at the end, so the clearing and
            ' refilling appear as one change.
            .BeginUpdate()

            ' clear listview
            .Items.Clear()
            .Columns.Clear()

            ' set list-type-flags
            Select Case m_selectedOptionsKey
                Case "16.113.0"
                    is_alertList = True

                Case "16.112.0"
                    is_linkList = True

                Case "16.111.0"
                    is_memory = True

            End Select

            ' add predefined fields
            If is_alertList Then
                With ListViewPreview
                    ' Column names match the field keys listed in valuesToControls_listOptions,
                    ' which lets lv_reorderColumns place them by key; SN gets no caption.
                    .Columns.Add("SN", "", 30)
                    .Columns.Add("AN", myFormAlertList.ColumnHeaderAlertNumber.Text, 150)
                    .Columns.Add("AT", myFormAlertList.ColumnHeaderAlertText.Text, 150)
                End With

                ' reorder columns by given sequence
                Dim sq As CItemSequence = New CItemSequenceAlertListDisplay(optionValues.DisplayItemSequenceAlertList)
                lv_reorderColumns(ListViewPreview, sq.getAllItemKeys)

                ' add some example data
                addPreviewListItem("1", "1", getCaption("16.220.0"))
                addPreviewListItem("2", "25", getCaption("16.221.0"))
                addPreviewListItem("3", "26", getCaption("16.222.0"))

            ElseIf is_linkList Then
                With ListViewPreview
                    .Columns.Add("SN", "", 30)
                    .Columns.Add("EID", myFormLinkList.ColumnHeaderLinkListEID.Text, 150)
                    .Columns.Add("VID", myFormLinkList.ColumnHeaderLinkListVID.Text, 150)
                    .Columns.Add("AN", myFormLinkList.ColumnHeaderLinkListAlert.Text, 150)
                End With

                ' reorder columns by given sequence
                Dim sq As CItemSequence = New CItemSequenceLinkListDisplay(optionValues.DisplayItemSequenceLinkList)
                lv_reorderColumns(ListViewPreview, sq.getAllItemKeys)

                ' add some example data
                addPreviewListItem("1", eidUdt1, "12345678", "0")
                addPreviewListItem("2", eidUdt2, getCaption("16.223.0"), "11")
                addPreviewListItem("3", eidUdt3, "", "0")

            ElseIf is_memory Then
                With ListViewPreview
                    .Columns.Add("SN", "", 30)
                    .Columns.Add("DATE", myFormMemory.ColumnHeaderDate.Text, 70)
                    .Columns.Add("TIME", myFormMemory.ColumnHeaderTime.Text, 60)
                    .Columns.Add("EID", myFormMemory.ColumnHeaderEID.Text, 160)
                    .Columns.Add("VID", myFormMemory.ColumnHeaderVID.Text, 100)
                    .Columns.Add("AT", myFormMemory.ColumnHeaderAlert.Text, 80)
                    .Columns.Add("TT", myFormMemory.ColumnHeaderTagType.Text, 60)

                    ' reorder columns by given sequence
                    If Not myAppSettings.hasFeatureJoinedData Then
                        lv_reorderColumns(ListViewPreview, (New CItemSequenceMemoryDisplay(optionValues.DisplayItemSequenceMemory)).getAllItemKeys)
                    Else
                        .Columns.Add("JDW", myFormMemory.ColumnHeaderJdWeight.Text, 60)
                        .Columns.Add("JDB", myFormMemory.ColumnHeaderJdBarcode.Text, 60)
                        .Columns.Add("JDBT", myFormMemory.ColumnHeaderJdBarcodeType.Text, 60)
                        .Columns.Add("JDT", myFormMemory.ColumnHeaderJdTemperature.Text, 60)
                        lv_reorderColumns(ListViewPreview, (New CItemSequenceMemoryDisplay(optionValues.DisplayItemSequenceMemory)).getAllItemKeys)
                    End If
                End With

                ' add some example data
                Dim s As Date = New Date(2017, 3, 30, 12, 30, 59)
                Dim s2 As Date = New Date(2017, 3, 30, 12, 34, 59)
                Dim s3 As Date = New Date(2017, 3, 30, 14, 49, 59)
                If myAppSettings.hasFeatureJoinedData Then
                    ' Sample rows may give fewer values than there are columns; for example, the
                    ' second row gives 10 values for 11 columns, and the missing subitems are
                    ' simply not created.
                    addPreviewListItem("1", s.ToShortDateString, s.ToLongTimeString, eidUdt1, "12345678", "", getCaption("6.140.2"), "240.5Kg", "", "", "T37.0C")
                    addPreviewListItem("2", s2.ToShortDateString, s2.ToLongTimeString, eidUdt2, getCaption("16.223.0"), getCaption("16.221.0"), getCaption("6.140.3"), "", "402221027183", "EAN-13")
                    addPreviewListItem("3", s3.ToShortDateString, s3.ToLongTimeString, eidUdt3, "", "", getCaption("6.140.3"))
                Else
                    addPreviewListItem("1", s.ToShortDateString, s.ToLongTimeString, eidUdt1, "12345678", "", getCaption("6.140.2"))
                    addPreviewListItem("2", s2.ToShortDateString, s2.ToLongTimeString, eidUdt2, getCaption("16.223.0"), getCaption("16.221.0"), getCaption("6.140.3"))
                    addPreviewListItem("3", s3.ToShortDateString, s3.ToLongTimeString, eidUdt3, "", "", getCaption("6.140.3"))
                End If
            End If

            ' auto resize columns
            listViewAutoResizeColumns(ListViewPreview)
            listViewAutoResizeLastColumn(ListViewPreview)

            ' start drawing list view (with visible changes)
            ListViewPreview.EndUpdate()
            ListViewPreview.ResumeLayout()
        End With
    End Sub


    ''' <summary>
    ''' The first value becomes the item text and the rest become its subitems. Example: four values
    ''' give UBound 3, so the loop adds values 1 to 3 as three subitems. Every caller passes at
    ''' least three values, so text(0) exists.
    ''' </summary>
    Private Sub addPreviewListItem(ByVal ParamArray text As String())
        Dim lvi As ListViewItem = New ListViewItem(text(0))
        For i As Integer = 1 To UBound(text)
            lvi.SubItems.Add(text(i))
        Next

        ListViewPreview.Items.Add(lvi)
    End Sub
#End Region ' "Display-Example List View"
#End Region ' "List: selection tree (treeview)"

#Region "List: Displayed Fields (listview)"
    '----------------------------------------------------------------------------
    ' List "ListViewDisplayFields": Displayed items
    '----------------------------------------------------------------------------

#Region "Keep column width size fixed"
    '----------------------------------------------------------------------------
    ' "Keep column width size fixed"
    '----------------------------------------------------------------------------
#Region "Declarations"
    ''' <summary>
    ''' Guards ListViewPreview_ColumnWidthChanged against re-entry, since setting a width inside
    ''' that handler raises the event again.
    ''' </summary>
    Private bSettingColumnWidth As Boolean
#End Region ' "Declarations"

    ''' <summary>
    ''' Any preview column whose Name is not all upper case is forced back to zero width after a
    ''' change; columns with upper-case names keep whatever width they get.
    ''' </summary>
    Private Sub ListViewPreview_ColumnWidthChanged(sender As Object, e As ColumnWidthChangedEventArgs) Handles ListViewPreview.ColumnWidthChanged
        If Not bSettingColumnWidth Then
            Dim ch As ColumnHeader =
                    ListViewPreview.Columns(e.ColumnIndex)
            If Not (ch Is Nothing) Then
                If (ch.Name <> ch.Name.ToUpper) Then
                    bSettingColumnWidth = True
                    ch.Width = 0
                    bSettingColumnWidth = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks resizing of the same columns by cancelling the change and keeping the current width.
    ''' </summary>
    Private Sub ListViewPreview_ColumnWidthChanging(sender As Object, e As ColumnWidthChangingEventArgs) Handles ListViewPreview.ColumnWidthChanging
        Dim ch As ColumnHeader =
                ListViewPreview.Columns(e.ColumnIndex)
        If (ch.Name <> ch.Name.ToUpper) Then
            e.Cancel = True
            e.NewWidth = ch.Width
        End If
    End Sub
#End Region ' "Keep column width size fixed"

#Region "Tooltip control with translation tool info"
    '----------------------------------------------------------------------------
    ' Tooltip control with translation tool info
    '----------------------------------------------------------------------------
    Private Sub TreeView1_MouseMove(sender As Object, e As MouseEventArgs) Handles TreeView1.MouseMove
        ' While the translation tool window exists, hovering a tree node sends the node's Name to
        ' the tool as its key; hovering empty space clears the tracked key.
        If (translationToolActive AndAlso (Not myFormTranslationTool Is Nothing)) Then
            Dim n As TreeNode = TreeView1.GetNodeAt(e.X, e.Y)
            If (n Is Nothing) Then
                myFormTranslationTool.trackClear()
            Else
                myFormTranslationTool.trackKey(n.Name)
            End If

        End If
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adds the drop-shadow window class style to the creation parameters, so the form
            ' window is created with a shadow.
            Const CS_DROPSHADOW As Integer = &H20000
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle + CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub ListViewDisplayFields_MouseMove(sender As Object, e As MouseEventArgs) Handles ListViewDisplayFields.MouseMove
        lv_handleMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' Shared by both field list views: the hovered item's Tag is sent to the translation tool as
    ''' its key, and hovering no item clears it.
    ''' </summary>
    Private Sub lv_handleMouseMove(sender As Object, e As MouseEventArgs)
        If (translationToolActive AndAlso (Not myFormTranslationTool Is Nothing)) Then
            Dim i As ListViewItem = CType(sender, ListView).GetItemAt(e.X, e.Y)
            If (i Is Nothing) Then
                myFormTranslationTool.trackClear()
            Else
                myFormTranslationTool.trackKey(CStr(i.Tag))
            End If
        End If
    End Sub

    Private Sub ListViewExportFields_MouseMove(sender As Object, e As MouseEventArgs) Handles ListViewExportFields.MouseMove
        lv_handleMouseMove(sender, e)
    End Sub
#End Region ' "Tooltip control with translation tool info"

#End Region ' "List: export/display fields (listview)"

#Region "Handling of Item Sequences (export, display)"
    ''' <summary>
    ''' Each sequence string is given to its own sequence class and replaced by that class's
    ''' SequenceString, so all six stored sequences take the form those classes produce. This runs
    ''' after loading and after every read of a list order.
    ''' </summary>
    Private Sub check_option_values_itemSequences()
        With optionValues
            Dim sq As CItemSequence

            sq = New CItemSequenceAlertListDisplay(.DisplayItemSequenceAlertList)
            .DisplayItemSequenceAlertList = sq.SequenceString

            sq = New CItemSequenceLinkListDisplay(.DisplayItemSequenceLinkList)
            .DisplayItemSequenceLinkList = sq.SequenceString

            sq = New CItemSequenceMemoryDisplay(.DisplayItemSequenceMemory)
            .DisplayItemSequenceMemory = sq.SequenceString

            ' ---

            sq = New CItemSequenceAlertListExport(.ExportItemSequenceAlertList)
            .ExportItemSequenceAlertList = sq.SequenceString

            sq = New CItemSequenceLinkListExport(.ExportItemSequenceLinkList)
            .ExportItemSequenceLinkList = sq.SequenceString

            sq = New CItemSequenceMemoryExport(.ExportItemSequenceMemory)
            .ExportItemSequenceMemory = sq.SequenceString
        End With
    End Sub
#End Region ' "Handling of Item Sequences (export, display)"

#Region "Automatic program update checker"
    
    Private Sub ButtonSearchUpdateNow_Click(sender As Object, e As EventArgs) Handles ButtonSearchUpdateNow.Click
        ' Holding Shift while clicking asks the update check for debug information.
        searchForUpdates(My.Computer.Keyboard.ShiftKeyDown)
    End Sub

    ' searches for newer program versions
    Private Sub searchForUpdates(showDebugInfos As Boolean)
        ' If the check ends with an update requested, the dialog is hidden, the request is
        ' broadcast and the dialog closes; the close also sends the modal-window-closed broadcast.
        CSoftwareUpdate.doProgramUpdateCheck(Me, showDebugInfos)

        If CSoftwareUpdate.isProgramUpdateRequested() Then
            Me.Hide()

            myBroadCaster.sendBroadCast(BroadcastMessageId.MSG_PROGRAM_UPDATE_REQUESTED)
            Me.Close()
        End If
    End Sub
#End Region ' "Automatic program update checker"

    ''' <summary>
    ''' Prefix edits are stored only while the task data page is selected. The preview is rebuilt in
    ''' any case, which does nothing while bUpdating is set.
    ''' </summary>
    Private Sub TextBoxTaskDataPrefix_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTaskDataPrefix.TextChanged
        Select Case m_selectedOptionsKey
            Case "16.119.0"
                optionValues.ExportPrefixTaskData = TextBoxTaskDataPrefix.Text
        End Select
        showPreview()
    End Sub

    ''' <summary>
    ''' Same rule as the prefix box, for the suffix.
    ''' </summary>
    Private Sub TextBoxTaskDataSuffix_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTaskDataSuffix.TextChanged
        Select Case m_selectedOptionsKey
            Case "16.119.0"
                optionValues.ExportSuffixTaskData = TextBoxTaskDataSuffix.Text
        End Select
        showPreview()
    End Sub

    Private Sub ButtonSaveImageList_Click(sender As Object, e As EventArgs) Handles ButtonSaveImageList.Click
        ' Writes each image of ImageList16 to a PNG file whose name ends with the image's index.
        For i As Integer = 0 To ImageList16.Images.Count - 1

            ImageList16.Images(i).Save("d:\!\image-" & i & ".png", Drawing.Imaging.ImageFormat.Png)
        Next
    End Sub

#Region "Private Definitions"

    ' Literal definitions used to show EID formats
    Private Const exampleEid1 As String = "1000000999000012345678"
    ''' <summary>
    ''' Sample tag numbers, formatted in the chosen EID format, shown in the link list, recorded
    ''' data and display previews.
    ''' </summary>
    Private Const exampleEid2 As String = "1000000980000000000001"
    Private Const exampleEid3 As String = "1000000980000044332211"


    ''' <summary>
    ''' Value-type record of every option the dialog edits. Because it is held in a field, With
    ''' optionValues and the handlers change the form's own copy in place. AutoSizeListColumns is a
    ''' Boolean here but a number in mySettings.
    ''' </summary>
    Private Structure option_values_t
        ' EID formatting
        Public AutoSizeListColumns As Boolean
        ''' <summary>
        ''' The EID format fields hold the Integer values of CAppSettings.enumEidFormats, which are
        ''' cast back when samples are formatted.
        ''' </summary>
        Public EidDisplayFormat As Integer
        Public EidExportFormat As Integer

        ' top of export files
        Public ExportColumnHeaderAlertList As Boolean
        Public ExportColumnHeaderLinkList As Boolean
        Public ExportColumnHeaderMemory As Boolean

        ' seperator in export files
        Public ExportSeparatorAlertList As String
        Public ExportSeparatorLinkList As String
        Public ExportSeparatorMemory As String

        ' field sequence in export files
        Public ExportItemSequenceAlertList As String
        Public ExportItemSequenceLinkList As String
        Public ExportItemSequenceMemory As String

        ' display list views
        Public DisplayItemSequenceAlertList As String
        Public DisplayItemSequenceLinkList As String
        Public DisplayItemSequenceMemory As String

        ' tab reader settings
        Public ReaderSettingsShowAllSettings As Boolean

        ' tab program updates
        Public ProgramUpdateInterval As CConstants.ProgramUpdateInterval

        ' settings taskdata
        Public ExportSeparatorTaskData As String
        Public ExportColumnHeaderTaskData As Boolean
        ''' <summary>
        ''' Prefix and suffix replace "[" and "]" in the task data preview lines, and either may be
        ''' empty, as the standard values set them.
        ''' </summary>
        Public ExportPrefixTaskData As String
        Public ExportSuffixTaskData As String
    End Structure

#End Region ' "Private Definitions"

End Class
