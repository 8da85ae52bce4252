<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOptions
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Collected Data")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Linklist")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Alertlist")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Display", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Collected Data")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Linklist")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Alertlist")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Data Export Options", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8, TreeNode9})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOptions))
        Me.Label3DLine = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxEidDisplayFormat = New System.Windows.Forms.GroupBox()
        Me.LabelEidDisplayFormatExample = New System.Windows.Forms.Label()
        Me.ComboBoxEidDisplayFormat = New System.Windows.Forms.ComboBox()
        Me.CheckBoxAutoSizeListColumns = New System.Windows.Forms.CheckBox()
        Me.GroupBoxEidExportFormat = New System.Windows.Forms.GroupBox()
        Me.LabelEidExportFormatExample = New System.Windows.Forms.Label()
        Me.ComboBoxEidExportFormat = New System.Windows.Forms.ComboBox()
        Me.GroupBoxFieldsDisplayed = New System.Windows.Forms.GroupBox()
        Me.ButtonFieldDownDisplay = New System.Windows.Forms.Button()
        Me.ButtonFieldUpDisplay = New System.Windows.Forms.Button()
        Me.ListViewDisplayFields = New System.Windows.Forms.ListView()
        Me.ColumnHeaderItemsIncluded = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckBoxWriteColumnHeader = New System.Windows.Forms.CheckBox()
        Me.GroupBoxFieldSeparator = New System.Windows.Forms.GroupBox()
        Me.ComboBoxFieldSeparator = New System.Windows.Forms.ComboBox()
        Me.GroupBoxExportFields = New System.Windows.Forms.GroupBox()
        Me.ButtonFieldDownExport = New System.Windows.Forms.Button()
        Me.ButtonFieldUpExport = New System.Windows.Forms.Button()
        Me.ListViewExportFields = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonSetStandardExport = New System.Windows.Forms.Button()
        Me.ButtonSetStandardDisplay = New System.Windows.Forms.Button()
        Me.CheckBoxReaderSettingsShowAll = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBoxProgramUpdateOptions = New System.Windows.Forms.GroupBox()
        Me.PictureBoxProgramUpdateInterval = New System.Windows.Forms.PictureBox()
        Me.ComboBoxProgramUpdateInterval = New System.Windows.Forms.ComboBox()
        Me.ButtonSearchUpdateNow = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPageExportListoptions = New System.Windows.Forms.TabPage()
        Me.GroupBoxTaskDataOptions = New System.Windows.Forms.GroupBox()
        Me.LabelTimeFormat = New System.Windows.Forms.Label()
        Me.LabelEidDownloadFormat = New System.Windows.Forms.Label()
        Me.TextBoxTaskDataSuffix = New System.Windows.Forms.TextBox()
        Me.LabelTaskDataSuffix = New System.Windows.Forms.Label()
        Me.TextBoxTaskDataPrefix = New System.Windows.Forms.TextBox()
        Me.LabelTaskDataPrefix = New System.Windows.Forms.Label()
        Me.GroupBoxExportOptions = New System.Windows.Forms.GroupBox()
        Me.GroupBoxExamplePreviewExport = New System.Windows.Forms.GroupBox()
        Me.TextBoxExamplePreviewExport = New System.Windows.Forms.TextBox()
        Me.TabPageExportOptions = New System.Windows.Forms.TabPage()
        Me.TabPageDisplayListOptions = New System.Windows.Forms.TabPage()
        Me.GroupBoxExamplePreviewDisplay = New System.Windows.Forms.GroupBox()
        Me.ListViewPreview = New System.Windows.Forms.ListView()
        Me.TabPageDisplayOptions = New System.Windows.Forms.TabPage()
        Me.GroupBoxDisplayListOptions = New System.Windows.Forms.GroupBox()
        Me.TabControlOptions = New System.Windows.Forms.TabControl()
        Me.TabPageReaderSettingsOptions = New System.Windows.Forms.TabPage()
        Me.GroupBoxReaderSettingsOptions = New System.Windows.Forms.GroupBox()
        Me.TabPageProgramUpdateOptions = New System.Windows.Forms.TabPage()
        Me.GroupBoxSearchUpdateNow = New System.Windows.Forms.GroupBox()
        Me.PictureBoxSearchUpdateNow = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelPageTitle = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonSaveImageList = New System.Windows.Forms.Button()
        Me.ImageList16_senselink = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBoxEidDisplayFormat.SuspendLayout()
        Me.GroupBoxEidExportFormat.SuspendLayout()
        Me.GroupBoxFieldsDisplayed.SuspendLayout()
        Me.GroupBoxFieldSeparator.SuspendLayout()
        Me.GroupBoxExportFields.SuspendLayout()
        Me.GroupBoxProgramUpdateOptions.SuspendLayout()
        CType(Me.PictureBoxProgramUpdateInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageExportListoptions.SuspendLayout()
        Me.GroupBoxTaskDataOptions.SuspendLayout()
        Me.GroupBoxExportOptions.SuspendLayout()
        Me.GroupBoxExamplePreviewExport.SuspendLayout()
        Me.TabPageExportOptions.SuspendLayout()
        Me.TabPageDisplayListOptions.SuspendLayout()
        Me.GroupBoxExamplePreviewDisplay.SuspendLayout()
        Me.TabPageDisplayOptions.SuspendLayout()
        Me.GroupBoxDisplayListOptions.SuspendLayout()
        Me.TabControlOptions.SuspendLayout()
        Me.TabPageReaderSettingsOptions.SuspendLayout()
        Me.GroupBoxReaderSettingsOptions.SuspendLayout()
        Me.TabPageProgramUpdateOptions.SuspendLayout()
        Me.GroupBoxSearchUpdateNow.SuspendLayout()
        CType(Me.PictureBoxSearchUpdateNow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3DLine
        '
        Me.Label3DLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3DLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3DLine.Location = New System.Drawing.Point(-28, 436)
        Me.Label3DLine.Name = "Label3DLine"
        Me.Label3DLine.Size = New System.Drawing.Size(828, 2)
        Me.Label3DLine.TabIndex = 11
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(681, 442)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(106, 32)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Tag = "6"
        Me.ButtonCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.ButtonCancel, "Discard changes " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and close this window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOK.Location = New System.Drawing.Point(569, 442)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(106, 32)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Tag = "5"
        Me.ButtonOK.Text = "Ok"
        Me.ToolTip1.SetToolTip(Me.ButtonOK, "Confirm changes " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and close this window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBoxEidDisplayFormat
        '
        Me.GroupBoxEidDisplayFormat.Controls.Add(Me.LabelEidDisplayFormatExample)
        Me.GroupBoxEidDisplayFormat.Controls.Add(Me.ComboBoxEidDisplayFormat)
        Me.GroupBoxEidDisplayFormat.Location = New System.Drawing.Point(11, 6)
        Me.GroupBoxEidDisplayFormat.Name = "GroupBoxEidDisplayFormat"
        Me.GroupBoxEidDisplayFormat.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxEidDisplayFormat.TabIndex = 21
        Me.GroupBoxEidDisplayFormat.TabStop = False
        Me.GroupBoxEidDisplayFormat.Text = "EID Display Format"
        Me.ToolTip1.SetToolTip(Me.GroupBoxEidDisplayFormat, "Select the format for showing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "transponder numbers (Elect" & _
                "ronic ID)")
        '
        'LabelEidDisplayFormatExample
        '
        Me.LabelEidDisplayFormatExample.Location = New System.Drawing.Point(180, 33)
        Me.LabelEidDisplayFormatExample.Name = "LabelEidDisplayFormatExample"
        Me.LabelEidDisplayFormatExample.Size = New System.Drawing.Size(159, 21)
        Me.LabelEidDisplayFormatExample.TabIndex = 0
        Me.LabelEidDisplayFormatExample.Text = "Do not translate"
        Me.LabelEidDisplayFormatExample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LabelEidDisplayFormatExample, "Example EID shown in selected format  ")
        '
        'ComboBoxEidDisplayFormat
        '
        Me.ComboBoxEidDisplayFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEidDisplayFormat.FormattingEnabled = True
        Me.ComboBoxEidDisplayFormat.Location = New System.Drawing.Point(9, 34)
        Me.ComboBoxEidDisplayFormat.Name = "ComboBoxEidDisplayFormat"
        Me.ComboBoxEidDisplayFormat.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxEidDisplayFormat.TabIndex = 0
        '
        'CheckBoxAutoSizeListColumns
        '
        Me.CheckBoxAutoSizeListColumns.AutoSize = True
        Me.CheckBoxAutoSizeListColumns.Location = New System.Drawing.Point(8, 35)
        Me.CheckBoxAutoSizeListColumns.Name = "CheckBoxAutoSizeListColumns"
        Me.CheckBoxAutoSizeListColumns.Size = New System.Drawing.Size(184, 17)
        Me.CheckBoxAutoSizeListColumns.TabIndex = 0
        Me.CheckBoxAutoSizeListColumns.Text = "Adjust column width automatically"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAutoSizeListColumns, "Check this to resize data columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "always automatically acc" & _
                "ording" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the displayed data")
        Me.CheckBoxAutoSizeListColumns.UseVisualStyleBackColor = True
        '
        'GroupBoxEidExportFormat
        '
        Me.GroupBoxEidExportFormat.Controls.Add(Me.LabelEidExportFormatExample)
        Me.GroupBoxEidExportFormat.Controls.Add(Me.ComboBoxEidExportFormat)
        Me.GroupBoxEidExportFormat.Location = New System.Drawing.Point(11, 6)
        Me.GroupBoxEidExportFormat.Name = "GroupBoxEidExportFormat"
        Me.GroupBoxEidExportFormat.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxEidExportFormat.TabIndex = 22
        Me.GroupBoxEidExportFormat.TabStop = False
        Me.GroupBoxEidExportFormat.Text = "EID Data Export Format"
        Me.ToolTip1.SetToolTip(Me.GroupBoxEidExportFormat, "Select the format for exporting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "transponder numbers (Elect" & _
                "ronic ID)")
        '
        'LabelEidExportFormatExample
        '
        Me.LabelEidExportFormatExample.Location = New System.Drawing.Point(180, 33)
        Me.LabelEidExportFormatExample.Name = "LabelEidExportFormatExample"
        Me.LabelEidExportFormatExample.Size = New System.Drawing.Size(159, 21)
        Me.LabelEidExportFormatExample.TabIndex = 0
        Me.LabelEidExportFormatExample.Text = "Do not translate"
        Me.LabelEidExportFormatExample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LabelEidExportFormatExample, "Example EID shown in selected format  ")
        '
        'ComboBoxEidExportFormat
        '
        Me.ComboBoxEidExportFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEidExportFormat.FormattingEnabled = True
        Me.ComboBoxEidExportFormat.Location = New System.Drawing.Point(9, 34)
        Me.ComboBoxEidExportFormat.Name = "ComboBoxEidExportFormat"
        Me.ComboBoxEidExportFormat.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxEidExportFormat.TabIndex = 0
        '
        'GroupBoxFieldsDisplayed
        '
        Me.GroupBoxFieldsDisplayed.Controls.Add(Me.ButtonFieldDownDisplay)
        Me.GroupBoxFieldsDisplayed.Controls.Add(Me.ButtonFieldUpDisplay)
        Me.GroupBoxFieldsDisplayed.Controls.Add(Me.ListViewDisplayFields)
        Me.GroupBoxFieldsDisplayed.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxFieldsDisplayed.Name = "GroupBoxFieldsDisplayed"
        Me.GroupBoxFieldsDisplayed.Size = New System.Drawing.Size(291, 233)
        Me.GroupBoxFieldsDisplayed.TabIndex = 8
        Me.GroupBoxFieldsDisplayed.TabStop = False
        Me.GroupBoxFieldsDisplayed.Text = "Fields to display"
        Me.ToolTip1.SetToolTip(Me.GroupBoxFieldsDisplayed, "Check all items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you want to see in the list")
        '
        'ButtonFieldDownDisplay
        '
        Me.ButtonFieldDownDisplay.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonFieldDownDisplay.Location = New System.Drawing.Point(249, 75)
        Me.ButtonFieldDownDisplay.Name = "ButtonFieldDownDisplay"
        Me.ButtonFieldDownDisplay.Size = New System.Drawing.Size(36, 35)
        Me.ButtonFieldDownDisplay.TabIndex = 2
        Me.ButtonFieldDownDisplay.Text = "¯"
        Me.ToolTip1.SetToolTip(Me.ButtonFieldDownDisplay, "move selected field down")
        Me.ButtonFieldDownDisplay.UseVisualStyleBackColor = True
        '
        'ButtonFieldUpDisplay
        '
        Me.ButtonFieldUpDisplay.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonFieldUpDisplay.Location = New System.Drawing.Point(249, 41)
        Me.ButtonFieldUpDisplay.Name = "ButtonFieldUpDisplay"
        Me.ButtonFieldUpDisplay.Size = New System.Drawing.Size(36, 35)
        Me.ButtonFieldUpDisplay.TabIndex = 1
        Me.ButtonFieldUpDisplay.Text = Global.Microsoft.VisualBasic.ChrW(173)
        Me.ToolTip1.SetToolTip(Me.ButtonFieldUpDisplay, "move selected field up")
        Me.ButtonFieldUpDisplay.UseVisualStyleBackColor = True
        '
        'ListViewDisplayFields
        '
        Me.ListViewDisplayFields.CheckBoxes = True
        Me.ListViewDisplayFields.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderItemsIncluded})
        Me.ListViewDisplayFields.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListViewDisplayFields.FullRowSelect = True
        Me.ListViewDisplayFields.GridLines = True
        Me.ListViewDisplayFields.Location = New System.Drawing.Point(3, 16)
        Me.ListViewDisplayFields.Name = "ListViewDisplayFields"
        Me.ListViewDisplayFields.Size = New System.Drawing.Size(240, 214)
        Me.ListViewDisplayFields.TabIndex = 0
        Me.ListViewDisplayFields.UseCompatibleStateImageBehavior = False
        Me.ListViewDisplayFields.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderItemsIncluded
        '
        Me.ColumnHeaderItemsIncluded.Text = "Items included in exported file"
        '
        'CheckBoxWriteColumnHeader
        '
        Me.CheckBoxWriteColumnHeader.Location = New System.Drawing.Point(9, 19)
        Me.CheckBoxWriteColumnHeader.Name = "CheckBoxWriteColumnHeader"
        Me.CheckBoxWriteColumnHeader.Size = New System.Drawing.Size(173, 23)
        Me.CheckBoxWriteColumnHeader.TabIndex = 0
        Me.CheckBoxWriteColumnHeader.Text = "Write Column Header"
        Me.ToolTip1.SetToolTip(Me.CheckBoxWriteColumnHeader, "Check to export field names " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the first line " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckBoxWriteColumnHeader.UseVisualStyleBackColor = True
        '
        'GroupBoxFieldSeparator
        '
        Me.GroupBoxFieldSeparator.Controls.Add(Me.ComboBoxFieldSeparator)
        Me.GroupBoxFieldSeparator.Location = New System.Drawing.Point(303, 6)
        Me.GroupBoxFieldSeparator.Name = "GroupBoxFieldSeparator"
        Me.GroupBoxFieldSeparator.Size = New System.Drawing.Size(306, 47)
        Me.GroupBoxFieldSeparator.TabIndex = 11
        Me.GroupBoxFieldSeparator.TabStop = False
        Me.GroupBoxFieldSeparator.Text = "Field Separator"
        Me.ToolTip1.SetToolTip(Me.GroupBoxFieldSeparator, "Select the character" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "between exported fields" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ComboBoxFieldSeparator
        '
        Me.ComboBoxFieldSeparator.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFieldSeparator.FormattingEnabled = True
        Me.ComboBoxFieldSeparator.Location = New System.Drawing.Point(9, 15)
        Me.ComboBoxFieldSeparator.Name = "ComboBoxFieldSeparator"
        Me.ComboBoxFieldSeparator.Size = New System.Drawing.Size(180, 24)
        Me.ComboBoxFieldSeparator.TabIndex = 0
        '
        'GroupBoxExportFields
        '
        Me.GroupBoxExportFields.Controls.Add(Me.ButtonFieldDownExport)
        Me.GroupBoxExportFields.Controls.Add(Me.ButtonFieldUpExport)
        Me.GroupBoxExportFields.Controls.Add(Me.ListViewExportFields)
        Me.GroupBoxExportFields.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxExportFields.Name = "GroupBoxExportFields"
        Me.GroupBoxExportFields.Size = New System.Drawing.Size(291, 233)
        Me.GroupBoxExportFields.TabIndex = 9
        Me.GroupBoxExportFields.TabStop = False
        Me.GroupBoxExportFields.Text = "Fields included in exported file"
        Me.ToolTip1.SetToolTip(Me.GroupBoxExportFields, "Check all fields " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you want to see in the export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ButtonFieldDownExport
        '
        Me.ButtonFieldDownExport.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonFieldDownExport.Location = New System.Drawing.Point(249, 75)
        Me.ButtonFieldDownExport.Name = "ButtonFieldDownExport"
        Me.ButtonFieldDownExport.Size = New System.Drawing.Size(36, 35)
        Me.ButtonFieldDownExport.TabIndex = 2
        Me.ButtonFieldDownExport.Text = "¯"
        Me.ToolTip1.SetToolTip(Me.ButtonFieldDownExport, "move selected field down")
        Me.ButtonFieldDownExport.UseVisualStyleBackColor = True
        '
        'ButtonFieldUpExport
        '
        Me.ButtonFieldUpExport.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonFieldUpExport.Location = New System.Drawing.Point(249, 41)
        Me.ButtonFieldUpExport.Name = "ButtonFieldUpExport"
        Me.ButtonFieldUpExport.Size = New System.Drawing.Size(36, 35)
        Me.ButtonFieldUpExport.TabIndex = 1
        Me.ButtonFieldUpExport.Text = Global.Microsoft.VisualBasic.ChrW(173)
        Me.ToolTip1.SetToolTip(Me.ButtonFieldUpExport, "move selected field up")
        Me.ButtonFieldUpExport.UseVisualStyleBackColor = True
        '
        'ListViewExportFields
        '
        Me.ListViewExportFields.CheckBoxes = True
        Me.ListViewExportFields.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewExportFields.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListViewExportFields.FullRowSelect = True
        Me.ListViewExportFields.GridLines = True
        Me.ListViewExportFields.Location = New System.Drawing.Point(3, 16)
        Me.ListViewExportFields.Name = "ListViewExportFields"
        Me.ListViewExportFields.Size = New System.Drawing.Size(240, 214)
        Me.ListViewExportFields.TabIndex = 0
        Me.ListViewExportFields.UseCompatibleStateImageBehavior = False
        Me.ListViewExportFields.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Items included in exported file"
        '
        'ButtonSetStandardExport
        '
        Me.ButtonSetStandardExport.BackColor = System.Drawing.SystemColors.Window
        Me.ButtonSetStandardExport.Location = New System.Drawing.Point(6, 357)
        Me.ButtonSetStandardExport.Name = "ButtonSetStandardExport"
        Me.ButtonSetStandardExport.Size = New System.Drawing.Size(243, 25)
        Me.ButtonSetStandardExport.TabIndex = 15
        Me.ButtonSetStandardExport.Text = "Set Standard"
        Me.ToolTip1.SetToolTip(Me.ButtonSetStandardExport, "Reset Standard Values")
        Me.ButtonSetStandardExport.UseVisualStyleBackColor = False
        '
        'ButtonSetStandardDisplay
        '
        Me.ButtonSetStandardDisplay.BackColor = System.Drawing.SystemColors.Window
        Me.ButtonSetStandardDisplay.Location = New System.Drawing.Point(6, 357)
        Me.ButtonSetStandardDisplay.Name = "ButtonSetStandardDisplay"
        Me.ButtonSetStandardDisplay.Size = New System.Drawing.Size(243, 25)
        Me.ButtonSetStandardDisplay.TabIndex = 16
        Me.ButtonSetStandardDisplay.Text = "Set Standard"
        Me.ToolTip1.SetToolTip(Me.ButtonSetStandardDisplay, "Reset Standard Values")
        Me.ButtonSetStandardDisplay.UseVisualStyleBackColor = False
        '
        'CheckBoxReaderSettingsShowAll
        '
        Me.CheckBoxReaderSettingsShowAll.AutoSize = True
        Me.CheckBoxReaderSettingsShowAll.Location = New System.Drawing.Point(8, 35)
        Me.CheckBoxReaderSettingsShowAll.Name = "CheckBoxReaderSettingsShowAll"
        Me.CheckBoxReaderSettingsShowAll.Size = New System.Drawing.Size(105, 17)
        Me.CheckBoxReaderSettingsShowAll.TabIndex = 0
        Me.CheckBoxReaderSettingsShowAll.Text = "Show all settings"
        Me.ToolTip1.SetToolTip(Me.CheckBoxReaderSettingsShowAll, "Check this to display ALL settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the reader settings win" & _
                "dow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckBoxReaderSettingsShowAll.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(9, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(173, 23)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Write Column Header"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check to export field names " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the first line " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBoxProgramUpdateOptions
        '
        Me.GroupBoxProgramUpdateOptions.Controls.Add(Me.PictureBoxProgramUpdateInterval)
        Me.GroupBoxProgramUpdateOptions.Controls.Add(Me.ComboBoxProgramUpdateInterval)
        Me.GroupBoxProgramUpdateOptions.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxProgramUpdateOptions.Name = "GroupBoxProgramUpdateOptions"
        Me.GroupBoxProgramUpdateOptions.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxProgramUpdateOptions.TabIndex = 23
        Me.GroupBoxProgramUpdateOptions.TabStop = False
        Me.GroupBoxProgramUpdateOptions.Text = "Automatically search for updates"
        Me.ToolTip1.SetToolTip(Me.GroupBoxProgramUpdateOptions, "Select WHEN to search for program updates")
        '
        'PictureBoxProgramUpdateInterval
        '
        Me.PictureBoxProgramUpdateInterval.Location = New System.Drawing.Point(297, 18)
        Me.PictureBoxProgramUpdateInterval.Name = "PictureBoxProgramUpdateInterval"
        Me.PictureBoxProgramUpdateInterval.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxProgramUpdateInterval.TabIndex = 34
        Me.PictureBoxProgramUpdateInterval.TabStop = False
        '
        'ComboBoxProgramUpdateInterval
        '
        Me.ComboBoxProgramUpdateInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProgramUpdateInterval.FormattingEnabled = True
        Me.ComboBoxProgramUpdateInterval.Location = New System.Drawing.Point(9, 34)
        Me.ComboBoxProgramUpdateInterval.Name = "ComboBoxProgramUpdateInterval"
        Me.ComboBoxProgramUpdateInterval.Size = New System.Drawing.Size(257, 21)
        Me.ComboBoxProgramUpdateInterval.TabIndex = 0
        '
        'ButtonSearchUpdateNow
        '
        Me.ButtonSearchUpdateNow.Location = New System.Drawing.Point(9, 22)
        Me.ButtonSearchUpdateNow.Name = "ButtonSearchUpdateNow"
        Me.ButtonSearchUpdateNow.Size = New System.Drawing.Size(257, 40)
        Me.ButtonSearchUpdateNow.TabIndex = 31
        Me.ButtonSearchUpdateNow.Text = "Search for Updates now"
        Me.ButtonSearchUpdateNow.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Knoten1"
        TreeNode1.Text = "General"
        TreeNode2.Name = "Knoten2"
        TreeNode2.Text = "Collected Data"
        TreeNode3.Name = "Knoten5"
        TreeNode3.Text = "Linklist"
        TreeNode4.Name = "Knoten6"
        TreeNode4.Text = "Alertlist"
        TreeNode5.Name = "Knoten0"
        TreeNode5.Text = "Display"
        TreeNode6.Name = "Knoten7"
        TreeNode6.Text = "General"
        TreeNode7.Name = "Knoten8"
        TreeNode7.Text = "Collected Data"
        TreeNode8.Name = "Knoten9"
        TreeNode8.Text = "Linklist"
        TreeNode9.Name = "Knoten10"
        TreeNode9.Text = "Alertlist"
        TreeNode10.Name = "Knoten3"
        TreeNode10.Text = "Data Export Options"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode10})
        Me.TreeView1.Scrollable = False
        Me.TreeView1.ShowLines = False
        Me.TreeView1.ShowPlusMinus = False
        Me.TreeView1.Size = New System.Drawing.Size(165, 428)
        Me.TreeView1.TabIndex = 20
        '
        'ImageList16
        '
        Me.ImageList16.ImageStream = CType(resources.GetObject("ImageList16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList16.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList16.Images.SetKeyName(0, "monitor")
        Me.ImageList16.Images.SetKeyName(1, "memory")
        Me.ImageList16.Images.SetKeyName(2, "linklist")
        Me.ImageList16.Images.SetKeyName(3, "alertlist")
        Me.ImageList16.Images.SetKeyName(4, "export")
        Me.ImageList16.Images.SetKeyName(5, "arrow_right_green")
        Me.ImageList16.Images.SetKeyName(6, "readersettings")
        Me.ImageList16.Images.SetKeyName(7, "programupdate")
        Me.ImageList16.Images.SetKeyName(8, "update16")
        '
        'TabPageExportListoptions
        '
        Me.TabPageExportListoptions.Controls.Add(Me.GroupBoxTaskDataOptions)
        Me.TabPageExportListoptions.Controls.Add(Me.ButtonSetStandardExport)
        Me.TabPageExportListoptions.Controls.Add(Me.GroupBoxExportOptions)
        Me.TabPageExportListoptions.Controls.Add(Me.GroupBoxFieldSeparator)
        Me.TabPageExportListoptions.Controls.Add(Me.GroupBoxExamplePreviewExport)
        Me.TabPageExportListoptions.Controls.Add(Me.GroupBoxExportFields)
        Me.TabPageExportListoptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageExportListoptions.Name = "TabPageExportListoptions"
        Me.TabPageExportListoptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExportListoptions.Size = New System.Drawing.Size(614, 386)
        Me.TabPageExportListoptions.TabIndex = 5
        Me.TabPageExportListoptions.Text = "ExportListOptions"
        Me.TabPageExportListoptions.UseVisualStyleBackColor = True
        '
        'GroupBoxTaskDataOptions
        '
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.LabelTimeFormat)
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.LabelEidDownloadFormat)
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.TextBoxTaskDataSuffix)
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.LabelTaskDataSuffix)
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.TextBoxTaskDataPrefix)
        Me.GroupBoxTaskDataOptions.Controls.Add(Me.LabelTaskDataPrefix)
        Me.GroupBoxTaskDataOptions.Location = New System.Drawing.Point(94, 101)
        Me.GroupBoxTaskDataOptions.Name = "GroupBoxTaskDataOptions"
        Me.GroupBoxTaskDataOptions.Size = New System.Drawing.Size(291, 233)
        Me.GroupBoxTaskDataOptions.TabIndex = 16
        Me.GroupBoxTaskDataOptions.TabStop = False
        '
        'LabelTimeFormat
        '
        Me.LabelTimeFormat.AutoSize = True
        Me.LabelTimeFormat.Location = New System.Drawing.Point(13, 129)
        Me.LabelTimeFormat.Name = "LabelTimeFormat"
        Me.LabelTimeFormat.Size = New System.Drawing.Size(68, 13)
        Me.LabelTimeFormat.TabIndex = 7
        Me.LabelTimeFormat.Text = "Time Format:"
        Me.LabelTimeFormat.Visible = False
        '
        'LabelEidDownloadFormat
        '
        Me.LabelEidDownloadFormat.AutoSize = True
        Me.LabelEidDownloadFormat.Location = New System.Drawing.Point(13, 90)
        Me.LabelEidDownloadFormat.Name = "LabelEidDownloadFormat"
        Me.LabelEidDownloadFormat.Size = New System.Drawing.Size(63, 13)
        Me.LabelEidDownloadFormat.TabIndex = 6
        Me.LabelEidDownloadFormat.Text = "EID Format:"
        Me.LabelEidDownloadFormat.Visible = False
        '
        'TextBoxTaskDataSuffix
        '
        Me.TextBoxTaskDataSuffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTaskDataSuffix.Location = New System.Drawing.Point(90, 49)
        Me.TextBoxTaskDataSuffix.Name = "TextBoxTaskDataSuffix"
        Me.TextBoxTaskDataSuffix.Size = New System.Drawing.Size(191, 22)
        Me.TextBoxTaskDataSuffix.TabIndex = 3
        '
        'LabelTaskDataSuffix
        '
        Me.LabelTaskDataSuffix.AutoSize = True
        Me.LabelTaskDataSuffix.Location = New System.Drawing.Point(13, 51)
        Me.LabelTaskDataSuffix.Name = "LabelTaskDataSuffix"
        Me.LabelTaskDataSuffix.Size = New System.Drawing.Size(36, 13)
        Me.LabelTaskDataSuffix.TabIndex = 2
        Me.LabelTaskDataSuffix.Text = "Suffix:"
        '
        'TextBoxTaskDataPrefix
        '
        Me.TextBoxTaskDataPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTaskDataPrefix.Location = New System.Drawing.Point(90, 16)
        Me.TextBoxTaskDataPrefix.Name = "TextBoxTaskDataPrefix"
        Me.TextBoxTaskDataPrefix.Size = New System.Drawing.Size(192, 22)
        Me.TextBoxTaskDataPrefix.TabIndex = 1
        '
        'LabelTaskDataPrefix
        '
        Me.LabelTaskDataPrefix.AutoSize = True
        Me.LabelTaskDataPrefix.Location = New System.Drawing.Point(13, 20)
        Me.LabelTaskDataPrefix.Name = "LabelTaskDataPrefix"
        Me.LabelTaskDataPrefix.Size = New System.Drawing.Size(36, 13)
        Me.LabelTaskDataPrefix.TabIndex = 0
        Me.LabelTaskDataPrefix.Text = "Prefix:"
        '
        'GroupBoxExportOptions
        '
        Me.GroupBoxExportOptions.Controls.Add(Me.CheckBoxWriteColumnHeader)
        Me.GroupBoxExportOptions.Location = New System.Drawing.Point(303, 59)
        Me.GroupBoxExportOptions.Name = "GroupBoxExportOptions"
        Me.GroupBoxExportOptions.Size = New System.Drawing.Size(307, 180)
        Me.GroupBoxExportOptions.TabIndex = 12
        Me.GroupBoxExportOptions.TabStop = False
        Me.GroupBoxExportOptions.Text = "Options"
        '
        'GroupBoxExamplePreviewExport
        '
        Me.GroupBoxExamplePreviewExport.Controls.Add(Me.TextBoxExamplePreviewExport)
        Me.GroupBoxExamplePreviewExport.Location = New System.Drawing.Point(6, 242)
        Me.GroupBoxExamplePreviewExport.Name = "GroupBoxExamplePreviewExport"
        Me.GroupBoxExamplePreviewExport.Size = New System.Drawing.Size(603, 109)
        Me.GroupBoxExamplePreviewExport.TabIndex = 10
        Me.GroupBoxExamplePreviewExport.TabStop = False
        Me.GroupBoxExamplePreviewExport.Text = "Example Preview"
        '
        'TextBoxExamplePreviewExport
        '
        Me.TextBoxExamplePreviewExport.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxExamplePreviewExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxExamplePreviewExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxExamplePreviewExport.Location = New System.Drawing.Point(3, 16)
        Me.TextBoxExamplePreviewExport.Multiline = True
        Me.TextBoxExamplePreviewExport.Name = "TextBoxExamplePreviewExport"
        Me.TextBoxExamplePreviewExport.ReadOnly = True
        Me.TextBoxExamplePreviewExport.Size = New System.Drawing.Size(597, 90)
        Me.TextBoxExamplePreviewExport.TabIndex = 0
        '
        'TabPageExportOptions
        '
        Me.TabPageExportOptions.Controls.Add(Me.GroupBoxEidExportFormat)
        Me.TabPageExportOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageExportOptions.Name = "TabPageExportOptions"
        Me.TabPageExportOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExportOptions.Size = New System.Drawing.Size(602, 386)
        Me.TabPageExportOptions.TabIndex = 4
        Me.TabPageExportOptions.Text = "ExportOptions"
        Me.TabPageExportOptions.UseVisualStyleBackColor = True
        '
        'TabPageDisplayListOptions
        '
        Me.TabPageDisplayListOptions.Controls.Add(Me.ButtonSetStandardDisplay)
        Me.TabPageDisplayListOptions.Controls.Add(Me.GroupBoxExamplePreviewDisplay)
        Me.TabPageDisplayListOptions.Controls.Add(Me.GroupBoxFieldsDisplayed)
        Me.TabPageDisplayListOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDisplayListOptions.Name = "TabPageDisplayListOptions"
        Me.TabPageDisplayListOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDisplayListOptions.Size = New System.Drawing.Size(614, 386)
        Me.TabPageDisplayListOptions.TabIndex = 1
        Me.TabPageDisplayListOptions.Text = "DisplayListOptions"
        Me.TabPageDisplayListOptions.UseVisualStyleBackColor = True
        '
        'GroupBoxExamplePreviewDisplay
        '
        Me.GroupBoxExamplePreviewDisplay.Controls.Add(Me.ListViewPreview)
        Me.GroupBoxExamplePreviewDisplay.Location = New System.Drawing.Point(6, 242)
        Me.GroupBoxExamplePreviewDisplay.Name = "GroupBoxExamplePreviewDisplay"
        Me.GroupBoxExamplePreviewDisplay.Size = New System.Drawing.Size(603, 109)
        Me.GroupBoxExamplePreviewDisplay.TabIndex = 9
        Me.GroupBoxExamplePreviewDisplay.TabStop = False
        Me.GroupBoxExamplePreviewDisplay.Text = "Example Preview"
        '
        'ListViewPreview
        '
        Me.ListViewPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewPreview.Location = New System.Drawing.Point(3, 16)
        Me.ListViewPreview.Name = "ListViewPreview"
        Me.ListViewPreview.Size = New System.Drawing.Size(597, 90)
        Me.ListViewPreview.TabIndex = 0
        Me.ListViewPreview.UseCompatibleStateImageBehavior = False
        Me.ListViewPreview.View = System.Windows.Forms.View.Details
        '
        'TabPageDisplayOptions
        '
        Me.TabPageDisplayOptions.Controls.Add(Me.GroupBoxEidDisplayFormat)
        Me.TabPageDisplayOptions.Controls.Add(Me.GroupBoxDisplayListOptions)
        Me.TabPageDisplayOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDisplayOptions.Name = "TabPageDisplayOptions"
        Me.TabPageDisplayOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDisplayOptions.Size = New System.Drawing.Size(582, 386)
        Me.TabPageDisplayOptions.TabIndex = 0
        Me.TabPageDisplayOptions.Text = "DisplayOptions"
        Me.TabPageDisplayOptions.UseVisualStyleBackColor = True
        '
        'GroupBoxDisplayListOptions
        '
        Me.GroupBoxDisplayListOptions.Controls.Add(Me.CheckBoxAutoSizeListColumns)
        Me.GroupBoxDisplayListOptions.Location = New System.Drawing.Point(11, 97)
        Me.GroupBoxDisplayListOptions.Name = "GroupBoxDisplayListOptions"
        Me.GroupBoxDisplayListOptions.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxDisplayListOptions.TabIndex = 22
        Me.GroupBoxDisplayListOptions.TabStop = False
        Me.GroupBoxDisplayListOptions.Text = "Display List Options"
        '
        'TabControlOptions
        '
        Me.TabControlOptions.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TabControlOptions.Controls.Add(Me.TabPageDisplayOptions)
        Me.TabControlOptions.Controls.Add(Me.TabPageDisplayListOptions)
        Me.TabControlOptions.Controls.Add(Me.TabPageExportOptions)
        Me.TabControlOptions.Controls.Add(Me.TabPageExportListoptions)
        Me.TabControlOptions.Controls.Add(Me.TabPageReaderSettingsOptions)
        Me.TabControlOptions.Controls.Add(Me.TabPageProgramUpdateOptions)
        Me.TabControlOptions.Location = New System.Drawing.Point(0, 15)
        Me.TabControlOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlOptions.Name = "TabControlOptions"
        Me.TabControlOptions.Padding = New System.Drawing.Point(0, 0)
        Me.TabControlOptions.SelectedIndex = 0
        Me.TabControlOptions.Size = New System.Drawing.Size(622, 412)
        Me.TabControlOptions.TabIndex = 24
        '
        'TabPageReaderSettingsOptions
        '
        Me.TabPageReaderSettingsOptions.Controls.Add(Me.GroupBoxReaderSettingsOptions)
        Me.TabPageReaderSettingsOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageReaderSettingsOptions.Name = "TabPageReaderSettingsOptions"
        Me.TabPageReaderSettingsOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReaderSettingsOptions.Size = New System.Drawing.Size(582, 335)
        Me.TabPageReaderSettingsOptions.TabIndex = 6
        Me.TabPageReaderSettingsOptions.Text = "ReaderSettingsOptions"
        Me.TabPageReaderSettingsOptions.UseVisualStyleBackColor = True
        '
        'GroupBoxReaderSettingsOptions
        '
        Me.GroupBoxReaderSettingsOptions.Controls.Add(Me.CheckBoxReaderSettingsShowAll)
        Me.GroupBoxReaderSettingsOptions.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxReaderSettingsOptions.Name = "GroupBoxReaderSettingsOptions"
        Me.GroupBoxReaderSettingsOptions.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxReaderSettingsOptions.TabIndex = 23
        Me.GroupBoxReaderSettingsOptions.TabStop = False
        Me.GroupBoxReaderSettingsOptions.Text = "Reader Settings Options"
        '
        'TabPageProgramUpdateOptions
        '
        Me.TabPageProgramUpdateOptions.Controls.Add(Me.GroupBoxSearchUpdateNow)
        Me.TabPageProgramUpdateOptions.Controls.Add(Me.GroupBoxProgramUpdateOptions)
        Me.TabPageProgramUpdateOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProgramUpdateOptions.Name = "TabPageProgramUpdateOptions"
        Me.TabPageProgramUpdateOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageProgramUpdateOptions.Size = New System.Drawing.Size(582, 335)
        Me.TabPageProgramUpdateOptions.TabIndex = 7
        Me.TabPageProgramUpdateOptions.Text = "ProgramUpdateOptions"
        Me.TabPageProgramUpdateOptions.UseVisualStyleBackColor = True
        '
        'GroupBoxSearchUpdateNow
        '
        Me.GroupBoxSearchUpdateNow.Controls.Add(Me.PictureBoxSearchUpdateNow)
        Me.GroupBoxSearchUpdateNow.Controls.Add(Me.ButtonSearchUpdateNow)
        Me.GroupBoxSearchUpdateNow.Location = New System.Drawing.Point(6, 97)
        Me.GroupBoxSearchUpdateNow.Name = "GroupBoxSearchUpdateNow"
        Me.GroupBoxSearchUpdateNow.Size = New System.Drawing.Size(351, 85)
        Me.GroupBoxSearchUpdateNow.TabIndex = 35
        Me.GroupBoxSearchUpdateNow.TabStop = False
        '
        'PictureBoxSearchUpdateNow
        '
        Me.PictureBoxSearchUpdateNow.Location = New System.Drawing.Point(297, 18)
        Me.PictureBoxSearchUpdateNow.Name = "PictureBoxSearchUpdateNow"
        Me.PictureBoxSearchUpdateNow.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxSearchUpdateNow.TabIndex = 33
        Me.PictureBoxSearchUpdateNow.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Location = New System.Drawing.Point(2, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(167, 430)
        Me.Panel1.TabIndex = 25
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.Location = New System.Drawing.Point(63, 375)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 14)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.Location = New System.Drawing.Point(3, 375)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 14)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelPageTitle)
        Me.Panel2.Controls.Add(Me.TabControlOptions)
        Me.Panel2.Location = New System.Drawing.Point(171, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(622, 430)
        Me.Panel2.TabIndex = 26
        '
        'LabelPageTitle
        '
        Me.LabelPageTitle.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelPageTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPageTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelPageTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPageTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelPageTitle.Location = New System.Drawing.Point(0, 0)
        Me.LabelPageTitle.Name = "LabelPageTitle"
        Me.LabelPageTitle.Size = New System.Drawing.Size(622, 35)
        Me.LabelPageTitle.TabIndex = 24
        Me.LabelPageTitle.Text = "Page Title"
        Me.LabelPageTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(9, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 24)
        Me.ComboBox1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(565, 90)
        Me.TextBox1.TabIndex = 0
        '
        'ButtonSaveImageList
        '
        Me.ButtonSaveImageList.Location = New System.Drawing.Point(383, 419)
        Me.ButtonSaveImageList.Name = "ButtonSaveImageList"
        Me.ButtonSaveImageList.Size = New System.Drawing.Size(94, 28)
        Me.ButtonSaveImageList.TabIndex = 27
        Me.ButtonSaveImageList.Text = "Save Imagelist"
        Me.ButtonSaveImageList.UseVisualStyleBackColor = True
        Me.ButtonSaveImageList.Visible = False
        '
        'ImageList16_senselink
        '
        Me.ImageList16_senselink.ImageStream = CType(resources.GetObject("ImageList16_senselink.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList16_senselink.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList16_senselink.Images.SetKeyName(0, "display")
        Me.ImageList16_senselink.Images.SetKeyName(1, "export")
        Me.ImageList16_senselink.Images.SetKeyName(2, "arrow_right_green")
        Me.ImageList16_senselink.Images.SetKeyName(3, "update16")
        Me.ImageList16_senselink.Images.SetKeyName(4, "readersettings")
        '
        'FormOptions
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(794, 483)
        Me.Controls.Add(Me.ButtonSaveImageList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3DLine)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelveRix Options"
        Me.GroupBoxEidDisplayFormat.ResumeLayout(False)
        Me.GroupBoxEidExportFormat.ResumeLayout(False)
        Me.GroupBoxFieldsDisplayed.ResumeLayout(False)
        Me.GroupBoxFieldSeparator.ResumeLayout(False)
        Me.GroupBoxExportFields.ResumeLayout(False)
        Me.GroupBoxProgramUpdateOptions.ResumeLayout(False)
        CType(Me.PictureBoxProgramUpdateInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageExportListoptions.ResumeLayout(False)
        Me.GroupBoxTaskDataOptions.ResumeLayout(False)
        Me.GroupBoxTaskDataOptions.PerformLayout()
        Me.GroupBoxExportOptions.ResumeLayout(False)
        Me.GroupBoxExamplePreviewExport.ResumeLayout(False)
        Me.GroupBoxExamplePreviewExport.PerformLayout()
        Me.TabPageExportOptions.ResumeLayout(False)
        Me.TabPageDisplayListOptions.ResumeLayout(False)
        Me.GroupBoxExamplePreviewDisplay.ResumeLayout(False)
        Me.TabPageDisplayOptions.ResumeLayout(False)
        Me.GroupBoxDisplayListOptions.ResumeLayout(False)
        Me.GroupBoxDisplayListOptions.PerformLayout()
        Me.TabControlOptions.ResumeLayout(False)
        Me.TabPageReaderSettingsOptions.ResumeLayout(False)
        Me.GroupBoxReaderSettingsOptions.ResumeLayout(False)
        Me.GroupBoxReaderSettingsOptions.PerformLayout()
        Me.TabPageProgramUpdateOptions.ResumeLayout(False)
        Me.GroupBoxSearchUpdateNow.ResumeLayout(False)
        CType(Me.PictureBoxSearchUpdateNow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3DLine As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList16 As System.Windows.Forms.ImageList
    Friend WithEvents TabControlOptions As System.Windows.Forms.TabControl
    Friend WithEvents TabPageDisplayOptions As System.Windows.Forms.TabPage
    Friend WithEvents TabPageDisplayListOptions As System.Windows.Forms.TabPage
    Friend WithEvents TabPageExportOptions As System.Windows.Forms.TabPage
    Friend WithEvents TabPageExportListoptions As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxEidDisplayFormat As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEidDisplayFormatExample As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEidDisplayFormat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxDisplayListOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAutoSizeListColumns As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelPageTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBoxEidExportFormat As System.Windows.Forms.GroupBox
    Friend WithEvents LabelEidExportFormatExample As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEidExportFormat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxExamplePreviewDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxFieldsDisplayed As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFieldDownDisplay As System.Windows.Forms.Button
    Friend WithEvents ButtonFieldUpDisplay As System.Windows.Forms.Button
    Friend WithEvents ListViewDisplayFields As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderItemsIncluded As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxExportOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxWriteColumnHeader As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxFieldSeparator As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFieldSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxExamplePreviewExport As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxExamplePreviewExport As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxExportFields As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFieldDownExport As System.Windows.Forms.Button
    Friend WithEvents ButtonFieldUpExport As System.Windows.Forms.Button
    Friend WithEvents ListViewExportFields As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonSetStandardExport As System.Windows.Forms.Button
    Friend WithEvents ButtonSetStandardDisplay As System.Windows.Forms.Button
    Friend WithEvents ListViewPreview As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPageReaderSettingsOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxReaderSettingsOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxReaderSettingsShowAll As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageProgramUpdateOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxProgramUpdateOptions As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxProgramUpdateInterval As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSearchUpdateNow As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxSearchUpdateNow As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSearchUpdateNow As System.Windows.Forms.Button
    Friend WithEvents PictureBoxProgramUpdateInterval As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxTaskDataOptions As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxTaskDataPrefix As System.Windows.Forms.TextBox
    Friend WithEvents LabelTaskDataPrefix As System.Windows.Forms.Label
    Friend WithEvents TextBoxTaskDataSuffix As System.Windows.Forms.TextBox
    Friend WithEvents LabelTaskDataSuffix As System.Windows.Forms.Label
    Friend WithEvents LabelEidDownloadFormat As System.Windows.Forms.Label
    Friend WithEvents LabelTimeFormat As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveImageList As System.Windows.Forms.Button
    Friend WithEvents ImageList16_senselink As System.Windows.Forms.ImageList
End Class
