<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFirmwareUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFirmwareUpdate))
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabPageInfo = New System.Windows.Forms.TabPage()
        Me.LabelFirmwareVersionUpdateCaption = New System.Windows.Forms.Label()
        Me.LabelFirmwareVersionReaderCaption = New System.Windows.Forms.Label()
        Me.LabelWlanVersionUpdateCaption = New System.Windows.Forms.Label()
        Me.LabelBluetoothVersionUpdateCaption = New System.Windows.Forms.Label()
        Me.LabelWlanVersionReaderCaption = New System.Windows.Forms.Label()
        Me.LabelBluetoothVersionReaderCaption = New System.Windows.Forms.Label()
        Me.TableLayoutPanelButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanelVersions = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelVersionUpdate = New System.Windows.Forms.Label()
        Me.LabelVersionReader = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageWarning = New System.Windows.Forms.TabPage()
        Me.PanelStartUpdate = New System.Windows.Forms.Panel()
        Me.LabelCaptionStartUdateReader = New System.Windows.Forms.Label()
        Me.LabelCaptionStartUdateWlan = New System.Windows.Forms.Label()
        Me.LabelCaptionStartUdateBluetooth = New System.Windows.Forms.Label()
        Me.LabelWarning = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonWarningCancel = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPageUpdate = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonShowDetails = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.RichTextBoxLog = New System.Windows.Forms.RichTextBox()
        Me.LabelLog = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabPageFinish = New System.Windows.Forms.TabPage()
        Me.LabelCurrentVersion = New System.Windows.Forms.Label()
        Me.LabelUpdateSuccess = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonFinish = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPageWait = New System.Windows.Forms.TabPage()
        Me.LabelWaitInfo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonWait = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.LabelHeaderUpdateBluetoothModuleFirmware = New System.Windows.Forms.Label()
        Me.LabelHeaderUpdateReaderFirmware = New System.Windows.Forms.Label()
        Me.LabelHeaderUpdateWlanModuleFirmware = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelUpdateFilename = New System.Windows.Forms.Label()
        Me.TabPageInfo.SuspendLayout()
        Me.TableLayoutPanelButtons.SuspendLayout()
        Me.TableLayoutPanelVersions.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageWarning.SuspendLayout()
        Me.PanelStartUpdate.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPageUpdate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPageFinish.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPageWait.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonNext
        '
        Me.ButtonNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonNext.Location = New System.Drawing.Point(3, 3)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(143, 29)
        Me.ButtonNext.TabIndex = 1
        Me.ButtonNext.Text = "Next >"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonCancel.Location = New System.Drawing.Point(301, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(145, 29)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(463, 2)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'TabPageInfo
        '
        Me.TabPageInfo.Controls.Add(Me.LabelUpdateFilename)
        Me.TabPageInfo.Controls.Add(Me.LabelFirmwareVersionUpdateCaption)
        Me.TabPageInfo.Controls.Add(Me.LabelFirmwareVersionReaderCaption)
        Me.TabPageInfo.Controls.Add(Me.LabelWlanVersionUpdateCaption)
        Me.TabPageInfo.Controls.Add(Me.LabelBluetoothVersionUpdateCaption)
        Me.TabPageInfo.Controls.Add(Me.LabelWlanVersionReaderCaption)
        Me.TabPageInfo.Controls.Add(Me.LabelBluetoothVersionReaderCaption)
        Me.TabPageInfo.Controls.Add(Me.TableLayoutPanelButtons)
        Me.TabPageInfo.Controls.Add(Me.TableLayoutPanelVersions)
        Me.TabPageInfo.Location = New System.Drawing.Point(4, 5)
        Me.TabPageInfo.Name = "TabPageInfo"
        Me.TabPageInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInfo.Size = New System.Drawing.Size(455, 273)
        Me.TabPageInfo.TabIndex = 0
        Me.TabPageInfo.Text = "Info"
        Me.TabPageInfo.UseVisualStyleBackColor = True
        '
        'LabelFirmwareVersionUpdateCaption
        '
        Me.LabelFirmwareVersionUpdateCaption.AutoSize = True
        Me.LabelFirmwareVersionUpdateCaption.Location = New System.Drawing.Point(6, 180)
        Me.LabelFirmwareVersionUpdateCaption.Name = "LabelFirmwareVersionUpdateCaption"
        Me.LabelFirmwareVersionUpdateCaption.Size = New System.Drawing.Size(128, 13)
        Me.LabelFirmwareVersionUpdateCaption.TabIndex = 27
        Me.LabelFirmwareVersionUpdateCaption.Text = "Firmware Version Update:"
        Me.LabelFirmwareVersionUpdateCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelFirmwareVersionUpdateCaption.Visible = False
        '
        'LabelFirmwareVersionReaderCaption
        '
        Me.LabelFirmwareVersionReaderCaption.AutoSize = True
        Me.LabelFirmwareVersionReaderCaption.Location = New System.Drawing.Point(6, 167)
        Me.LabelFirmwareVersionReaderCaption.Name = "LabelFirmwareVersionReaderCaption"
        Me.LabelFirmwareVersionReaderCaption.Size = New System.Drawing.Size(120, 13)
        Me.LabelFirmwareVersionReaderCaption.TabIndex = 26
        Me.LabelFirmwareVersionReaderCaption.Text = "Current Reader Version:"
        Me.LabelFirmwareVersionReaderCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelFirmwareVersionReaderCaption.Visible = False
        '
        'LabelWlanVersionUpdateCaption
        '
        Me.LabelWlanVersionUpdateCaption.AutoSize = True
        Me.LabelWlanVersionUpdateCaption.Location = New System.Drawing.Point(6, 155)
        Me.LabelWlanVersionUpdateCaption.Name = "LabelWlanVersionUpdateCaption"
        Me.LabelWlanVersionUpdateCaption.Size = New System.Drawing.Size(111, 13)
        Me.LabelWlanVersionUpdateCaption.TabIndex = 25
        Me.LabelWlanVersionUpdateCaption.Text = "Wlan Version Update:"
        Me.LabelWlanVersionUpdateCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelWlanVersionUpdateCaption.Visible = False
        '
        'LabelBluetoothVersionUpdateCaption
        '
        Me.LabelBluetoothVersionUpdateCaption.AutoSize = True
        Me.LabelBluetoothVersionUpdateCaption.Location = New System.Drawing.Point(6, 129)
        Me.LabelBluetoothVersionUpdateCaption.Name = "LabelBluetoothVersionUpdateCaption"
        Me.LabelBluetoothVersionUpdateCaption.Size = New System.Drawing.Size(131, 13)
        Me.LabelBluetoothVersionUpdateCaption.TabIndex = 24
        Me.LabelBluetoothVersionUpdateCaption.Text = "Bluetooth Version Update:"
        Me.LabelBluetoothVersionUpdateCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelBluetoothVersionUpdateCaption.Visible = False
        '
        'LabelWlanVersionReaderCaption
        '
        Me.LabelWlanVersionReaderCaption.AutoSize = True
        Me.LabelWlanVersionReaderCaption.Location = New System.Drawing.Point(6, 142)
        Me.LabelWlanVersionReaderCaption.Name = "LabelWlanVersionReaderCaption"
        Me.LabelWlanVersionReaderCaption.Size = New System.Drawing.Size(122, 13)
        Me.LabelWlanVersionReaderCaption.TabIndex = 23
        Me.LabelWlanVersionReaderCaption.Text = "Wlan Version in Reader:"
        Me.LabelWlanVersionReaderCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelWlanVersionReaderCaption.Visible = False
        '
        'LabelBluetoothVersionReaderCaption
        '
        Me.LabelBluetoothVersionReaderCaption.AutoSize = True
        Me.LabelBluetoothVersionReaderCaption.Location = New System.Drawing.Point(6, 116)
        Me.LabelBluetoothVersionReaderCaption.Name = "LabelBluetoothVersionReaderCaption"
        Me.LabelBluetoothVersionReaderCaption.Size = New System.Drawing.Size(142, 13)
        Me.LabelBluetoothVersionReaderCaption.TabIndex = 22
        Me.LabelBluetoothVersionReaderCaption.Text = "Bluetooth Version in Reader:"
        Me.LabelBluetoothVersionReaderCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelBluetoothVersionReaderCaption.Visible = False
        '
        'TableLayoutPanelButtons
        '
        Me.TableLayoutPanelButtons.ColumnCount = 3
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelButtons.Controls.Add(Me.ButtonNext, 0, 0)
        Me.TableLayoutPanelButtons.Controls.Add(Me.ButtonCancel, 2, 0)
        Me.TableLayoutPanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanelButtons.Location = New System.Drawing.Point(3, 235)
        Me.TableLayoutPanelButtons.Name = "TableLayoutPanelButtons"
        Me.TableLayoutPanelButtons.RowCount = 1
        Me.TableLayoutPanelButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelButtons.Size = New System.Drawing.Size(449, 35)
        Me.TableLayoutPanelButtons.TabIndex = 4
        '
        'TableLayoutPanelVersions
        '
        Me.TableLayoutPanelVersions.ColumnCount = 2
        Me.TableLayoutPanelVersions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelVersions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelVersions.Controls.Add(Me.LabelVersionUpdate, 1, 1)
        Me.TableLayoutPanelVersions.Controls.Add(Me.LabelVersionReader, 1, 0)
        Me.TableLayoutPanelVersions.Location = New System.Drawing.Point(9, 41)
        Me.TableLayoutPanelVersions.Name = "TableLayoutPanelVersions"
        Me.TableLayoutPanelVersions.RowCount = 2
        Me.TableLayoutPanelVersions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.06383!))
        Me.TableLayoutPanelVersions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.93617!))
        Me.TableLayoutPanelVersions.Size = New System.Drawing.Size(436, 63)
        Me.TableLayoutPanelVersions.TabIndex = 3
        '
        'LabelVersionUpdate
        '
        Me.LabelVersionUpdate.BackColor = System.Drawing.SystemColors.Window
        Me.LabelVersionUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelVersionUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersionUpdate.Location = New System.Drawing.Point(221, 32)
        Me.LabelVersionUpdate.Name = "LabelVersionUpdate"
        Me.LabelVersionUpdate.Size = New System.Drawing.Size(212, 31)
        Me.LabelVersionUpdate.TabIndex = 3
        Me.LabelVersionUpdate.Text = "Bluetooth Version in Reader:"
        Me.LabelVersionUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersionReader
        '
        Me.LabelVersionReader.BackColor = System.Drawing.SystemColors.Window
        Me.LabelVersionReader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelVersionReader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersionReader.Location = New System.Drawing.Point(221, 0)
        Me.LabelVersionReader.Name = "LabelVersionReader"
        Me.LabelVersionReader.Size = New System.Drawing.Size(212, 32)
        Me.LabelVersionReader.TabIndex = 1
        Me.LabelVersionReader.Text = "Bluetooth Version in Reader:"
        Me.LabelVersionReader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPageInfo)
        Me.TabControl1.Controls.Add(Me.TabPageWarning)
        Me.TabControl1.Controls.Add(Me.TabPageUpdate)
        Me.TabControl1.Controls.Add(Me.TabPageFinish)
        Me.TabControl1.Controls.Add(Me.TabPageWait)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Location = New System.Drawing.Point(0, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(463, 282)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 6
        '
        'TabPageWarning
        '
        Me.TabPageWarning.Controls.Add(Me.PanelStartUpdate)
        Me.TabPageWarning.Controls.Add(Me.LabelWarning)
        Me.TabPageWarning.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPageWarning.Controls.Add(Me.Label3)
        Me.TabPageWarning.Location = New System.Drawing.Point(4, 5)
        Me.TabPageWarning.Name = "TabPageWarning"
        Me.TabPageWarning.Size = New System.Drawing.Size(455, 273)
        Me.TabPageWarning.TabIndex = 4
        Me.TabPageWarning.Text = "Warning"
        Me.TabPageWarning.UseVisualStyleBackColor = True
        '
        'PanelStartUpdate
        '
        Me.PanelStartUpdate.Controls.Add(Me.LabelCaptionStartUdateReader)
        Me.PanelStartUpdate.Controls.Add(Me.LabelCaptionStartUdateWlan)
        Me.PanelStartUpdate.Controls.Add(Me.LabelCaptionStartUdateBluetooth)
        Me.PanelStartUpdate.Location = New System.Drawing.Point(12, 205)
        Me.PanelStartUpdate.Name = "PanelStartUpdate"
        Me.PanelStartUpdate.Size = New System.Drawing.Size(430, 24)
        Me.PanelStartUpdate.TabIndex = 13
        '
        'LabelCaptionStartUdateReader
        '
        Me.LabelCaptionStartUdateReader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaptionStartUdateReader.Location = New System.Drawing.Point(59, 4)
        Me.LabelCaptionStartUdateReader.Name = "LabelCaptionStartUdateReader"
        Me.LabelCaptionStartUdateReader.Size = New System.Drawing.Size(313, 16)
        Me.LabelCaptionStartUdateReader.TabIndex = 23
        Me.LabelCaptionStartUdateReader.Text = "Press [Start update] to update the Reader Firmware"
        Me.LabelCaptionStartUdateReader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCaptionStartUdateWlan
        '
        Me.LabelCaptionStartUdateWlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaptionStartUdateWlan.Location = New System.Drawing.Point(33, 4)
        Me.LabelCaptionStartUdateWlan.Name = "LabelCaptionStartUdateWlan"
        Me.LabelCaptionStartUdateWlan.Size = New System.Drawing.Size(273, 16)
        Me.LabelCaptionStartUdateWlan.TabIndex = 17
        Me.LabelCaptionStartUdateWlan.Text = "Press [Start update] to update the Wlan module in the reader"
        Me.LabelCaptionStartUdateWlan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCaptionStartUdateBluetooth
        '
        Me.LabelCaptionStartUdateBluetooth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaptionStartUdateBluetooth.Location = New System.Drawing.Point(3, 0)
        Me.LabelCaptionStartUdateBluetooth.Name = "LabelCaptionStartUdateBluetooth"
        Me.LabelCaptionStartUdateBluetooth.Size = New System.Drawing.Size(267, 16)
        Me.LabelCaptionStartUdateBluetooth.TabIndex = 16
        Me.LabelCaptionStartUdateBluetooth.Text = "Press [Start update] to update the Bluetooth module in the reader"
        Me.LabelCaptionStartUdateBluetooth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelWarning
        '
        Me.LabelWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWarning.Location = New System.Drawing.Point(12, 17)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Size = New System.Drawing.Size(432, 180)
        Me.LabelWarning.TabIndex = 7
        Me.LabelWarning.Text = "Important:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ma" & _
            "ke sure that the reader is connected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "until the" & _
            " update process is complete!"
        Me.LabelWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonWarningCancel, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ButtonStart, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 238)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(455, 35)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'ButtonWarningCancel
        '
        Me.ButtonWarningCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonWarningCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonWarningCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonWarningCancel.Location = New System.Drawing.Point(305, 3)
        Me.ButtonWarningCancel.Name = "ButtonWarningCancel"
        Me.ButtonWarningCancel.Size = New System.Drawing.Size(147, 29)
        Me.ButtonWarningCancel.TabIndex = 2
        Me.ButtonWarningCancel.Text = "Cancel"
        Me.ButtonWarningCancel.UseVisualStyleBackColor = True
        '
        'ButtonStart
        '
        Me.ButtonStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonStart.Location = New System.Drawing.Point(154, 3)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(145, 29)
        Me.ButtonStart.TabIndex = 1
        Me.ButtonStart.Text = "Start update"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Location = New System.Drawing.Point(17, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(432, 180)
        Me.Label3.TabIndex = 12
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageUpdate
        '
        Me.TabPageUpdate.Controls.Add(Me.Panel1)
        Me.TabPageUpdate.Controls.Add(Me.ProgressBar1)
        Me.TabPageUpdate.Location = New System.Drawing.Point(4, 5)
        Me.TabPageUpdate.Name = "TabPageUpdate"
        Me.TabPageUpdate.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUpdate.Size = New System.Drawing.Size(455, 273)
        Me.TabPageUpdate.TabIndex = 1
        Me.TabPageUpdate.Text = "Install"
        Me.TabPageUpdate.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonShowDetails)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.RichTextBoxLog)
        Me.Panel1.Controls.Add(Me.LabelLog)
        Me.Panel1.Location = New System.Drawing.Point(8, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(439, 220)
        Me.Panel1.TabIndex = 2
        '
        'ButtonShowDetails
        '
        Me.ButtonShowDetails.AutoSize = True
        Me.ButtonShowDetails.Location = New System.Drawing.Point(3, 194)
        Me.ButtonShowDetails.Name = "ButtonShowDetails"
        Me.ButtonShowDetails.Size = New System.Drawing.Size(65, 23)
        Me.ButtonShowDetails.TabIndex = 3
        Me.ButtonShowDetails.Text = "..."
        Me.ButtonShowDetails.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonShowDetails.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 68)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(439, 82)
        Me.ListBox1.TabIndex = 2
        Me.ListBox1.Visible = False
        '
        'RichTextBoxLog
        '
        Me.RichTextBoxLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxLog.Location = New System.Drawing.Point(298, 174)
        Me.RichTextBoxLog.Name = "RichTextBoxLog"
        Me.RichTextBoxLog.Size = New System.Drawing.Size(138, 43)
        Me.RichTextBoxLog.TabIndex = 0
        Me.RichTextBoxLog.Text = ""
        Me.RichTextBoxLog.Visible = False
        '
        'LabelLog
        '
        Me.LabelLog.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelLog.Location = New System.Drawing.Point(0, 0)
        Me.LabelLog.Name = "LabelLog"
        Me.LabelLog.Size = New System.Drawing.Size(439, 19)
        Me.LabelLog.TabIndex = 1
        Me.LabelLog.Text = "LabelLog" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 14)
        Me.ProgressBar1.Maximum = 300
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(439, 25)
        Me.ProgressBar1.TabIndex = 1
        '
        'TabPageFinish
        '
        Me.TabPageFinish.Controls.Add(Me.LabelCurrentVersion)
        Me.TabPageFinish.Controls.Add(Me.LabelUpdateSuccess)
        Me.TabPageFinish.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPageFinish.Controls.Add(Me.Label2)
        Me.TabPageFinish.Location = New System.Drawing.Point(4, 5)
        Me.TabPageFinish.Name = "TabPageFinish"
        Me.TabPageFinish.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFinish.Size = New System.Drawing.Size(455, 273)
        Me.TabPageFinish.TabIndex = 2
        Me.TabPageFinish.Text = "Finish"
        Me.TabPageFinish.UseVisualStyleBackColor = True
        '
        'LabelCurrentVersion
        '
        Me.LabelCurrentVersion.BackColor = System.Drawing.SystemColors.Control
        Me.LabelCurrentVersion.Location = New System.Drawing.Point(168, 103)
        Me.LabelCurrentVersion.Name = "LabelCurrentVersion"
        Me.LabelCurrentVersion.Size = New System.Drawing.Size(119, 23)
        Me.LabelCurrentVersion.TabIndex = 7
        Me.LabelCurrentVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUpdateSuccess
        '
        Me.LabelUpdateSuccess.BackColor = System.Drawing.SystemColors.Info
        Me.LabelUpdateSuccess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUpdateSuccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUpdateSuccess.Image = CType(resources.GetObject("LabelUpdateSuccess.Image"), System.Drawing.Image)
        Me.LabelUpdateSuccess.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelUpdateSuccess.Location = New System.Drawing.Point(12, 17)
        Me.LabelUpdateSuccess.Name = "LabelUpdateSuccess"
        Me.LabelUpdateSuccess.Size = New System.Drawing.Size(432, 180)
        Me.LabelUpdateSuccess.TabIndex = 6
        Me.LabelUpdateSuccess.Text = "Update completed successfully"
        Me.LabelUpdateSuccess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonFinish, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 235)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(449, 35)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'ButtonFinish
        '
        Me.ButtonFinish.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonFinish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonFinish.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonFinish.Location = New System.Drawing.Point(152, 3)
        Me.ButtonFinish.Name = "ButtonFinish"
        Me.ButtonFinish.Size = New System.Drawing.Size(143, 29)
        Me.ButtonFinish.TabIndex = 0
        Me.ButtonFinish.Text = "OK"
        Me.ButtonFinish.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Location = New System.Drawing.Point(17, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(432, 180)
        Me.Label2.TabIndex = 8
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageWait
        '
        Me.TabPageWait.Controls.Add(Me.LabelWaitInfo)
        Me.TabPageWait.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPageWait.Controls.Add(Me.Label1)
        Me.TabPageWait.Location = New System.Drawing.Point(4, 5)
        Me.TabPageWait.Name = "TabPageWait"
        Me.TabPageWait.Size = New System.Drawing.Size(455, 273)
        Me.TabPageWait.TabIndex = 5
        Me.TabPageWait.Text = "Wait"
        Me.TabPageWait.UseVisualStyleBackColor = True
        '
        'LabelWaitInfo
        '
        Me.LabelWaitInfo.BackColor = System.Drawing.SystemColors.Info
        Me.LabelWaitInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelWaitInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWaitInfo.Image = CType(resources.GetObject("LabelWaitInfo.Image"), System.Drawing.Image)
        Me.LabelWaitInfo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelWaitInfo.Location = New System.Drawing.Point(12, 17)
        Me.LabelWaitInfo.Name = "LabelWaitInfo"
        Me.LabelWaitInfo.Size = New System.Drawing.Size(432, 180)
        Me.LabelWaitInfo.TabIndex = 10
        Me.LabelWaitInfo.Text = "The firmware update file has been transmitted to the reader." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plea" & _
            "se wait until the reader processed the update." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pres" & _
            "s [OK] when the reader restarted"
        Me.LabelWaitInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonWait, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 238)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(455, 35)
        Me.TableLayoutPanel5.TabIndex = 8
        '
        'ButtonWait
        '
        Me.ButtonWait.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonWait.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonWait.Location = New System.Drawing.Point(154, 3)
        Me.ButtonWait.Name = "ButtonWait"
        Me.ButtonWait.Size = New System.Drawing.Size(145, 29)
        Me.ButtonWait.TabIndex = 1
        Me.ButtonWait.Text = "OK"
        Me.ButtonWait.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.Location = New System.Drawing.Point(17, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 180)
        Me.Label1.TabIndex = 11
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.SystemColors.Window
        Me.PanelHeader.Controls.Add(Me.LabelHeaderUpdateBluetoothModuleFirmware)
        Me.PanelHeader.Controls.Add(Me.LabelHeaderUpdateReaderFirmware)
        Me.PanelHeader.Controls.Add(Me.LabelHeaderUpdateWlanModuleFirmware)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(463, 54)
        Me.PanelHeader.TabIndex = 7
        '
        'LabelHeaderUpdateBluetoothModuleFirmware
        '
        Me.LabelHeaderUpdateBluetoothModuleFirmware.BackColor = System.Drawing.Color.Transparent
        Me.LabelHeaderUpdateBluetoothModuleFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeaderUpdateBluetoothModuleFirmware.Location = New System.Drawing.Point(14, 9)
        Me.LabelHeaderUpdateBluetoothModuleFirmware.Name = "LabelHeaderUpdateBluetoothModuleFirmware"
        Me.LabelHeaderUpdateBluetoothModuleFirmware.Size = New System.Drawing.Size(266, 19)
        Me.LabelHeaderUpdateBluetoothModuleFirmware.TabIndex = 20
        Me.LabelHeaderUpdateBluetoothModuleFirmware.Text = "Update Bluetooth Module Firmware"
        Me.LabelHeaderUpdateBluetoothModuleFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeaderUpdateReaderFirmware
        '
        Me.LabelHeaderUpdateReaderFirmware.BackColor = System.Drawing.Color.Transparent
        Me.LabelHeaderUpdateReaderFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeaderUpdateReaderFirmware.Location = New System.Drawing.Point(3, 32)
        Me.LabelHeaderUpdateReaderFirmware.Name = "LabelHeaderUpdateReaderFirmware"
        Me.LabelHeaderUpdateReaderFirmware.Size = New System.Drawing.Size(222, 19)
        Me.LabelHeaderUpdateReaderFirmware.TabIndex = 22
        Me.LabelHeaderUpdateReaderFirmware.Text = "Update Reader Firmware"
        Me.LabelHeaderUpdateReaderFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeaderUpdateWlanModuleFirmware
        '
        Me.LabelHeaderUpdateWlanModuleFirmware.BackColor = System.Drawing.Color.Transparent
        Me.LabelHeaderUpdateWlanModuleFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeaderUpdateWlanModuleFirmware.Location = New System.Drawing.Point(217, 28)
        Me.LabelHeaderUpdateWlanModuleFirmware.Name = "LabelHeaderUpdateWlanModuleFirmware"
        Me.LabelHeaderUpdateWlanModuleFirmware.Size = New System.Drawing.Size(234, 19)
        Me.LabelHeaderUpdateWlanModuleFirmware.TabIndex = 21
        Me.LabelHeaderUpdateWlanModuleFirmware.Text = "Update Wlan Module Firmware"
        Me.LabelHeaderUpdateWlanModuleFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUpdateFilename
        '
        Me.LabelUpdateFilename.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LabelUpdateFilename.Image = CType(resources.GetObject("LabelUpdateFilename.Image"), System.Drawing.Image)
        Me.LabelUpdateFilename.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LabelUpdateFilename.Location = New System.Drawing.Point(227, 107)
        Me.LabelUpdateFilename.Name = "LabelUpdateFilename"
        Me.LabelUpdateFilename.Size = New System.Drawing.Size(218, 20)
        Me.LabelUpdateFilename.TabIndex = 28
        Me.LabelUpdateFilename.Text = "UpdateFilename"
        Me.LabelUpdateFilename.Visible = False
        '
        'FormFirmwareUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 336)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFirmwareUpdate"
        Me.Text = "SelveRix Firmware Updater"
        Me.TabPageInfo.ResumeLayout(False)
        Me.TabPageInfo.PerformLayout()
        Me.TableLayoutPanelButtons.ResumeLayout(False)
        Me.TableLayoutPanelVersions.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageWarning.ResumeLayout(False)
        Me.PanelStartUpdate.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPageUpdate.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPageFinish.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabPageWait.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageInfo As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageUpdate As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFinish As System.Windows.Forms.TabPage
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents LabelVersionReader As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanelVersions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelVersionUpdate As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanelButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RichTextBoxLog As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonFinish As System.Windows.Forms.Button
    Friend WithEvents TabPageWarning As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonWarningCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents LabelWarning As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelUpdateSuccess As System.Windows.Forms.Label
    Friend WithEvents LabelCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelLog As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ButtonShowDetails As System.Windows.Forms.Button
    Friend WithEvents TabPageWait As System.Windows.Forms.TabPage
    Friend WithEvents LabelWaitInfo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonWait As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelFirmwareVersionUpdateCaption As System.Windows.Forms.Label
    Friend WithEvents LabelFirmwareVersionReaderCaption As System.Windows.Forms.Label
    Friend WithEvents LabelWlanVersionUpdateCaption As System.Windows.Forms.Label
    Friend WithEvents LabelBluetoothVersionUpdateCaption As System.Windows.Forms.Label
    Friend WithEvents LabelWlanVersionReaderCaption As System.Windows.Forms.Label
    Friend WithEvents LabelBluetoothVersionReaderCaption As System.Windows.Forms.Label
    Friend WithEvents LabelHeaderUpdateBluetoothModuleFirmware As System.Windows.Forms.Label
    Friend WithEvents LabelHeaderUpdateReaderFirmware As System.Windows.Forms.Label
    Friend WithEvents LabelHeaderUpdateWlanModuleFirmware As System.Windows.Forms.Label
    Friend WithEvents PanelStartUpdate As System.Windows.Forms.Panel
    Friend WithEvents LabelCaptionStartUdateBluetooth As System.Windows.Forms.Label
    Friend WithEvents LabelCaptionStartUdateReader As System.Windows.Forms.Label
    Friend WithEvents LabelCaptionStartUdateWlan As System.Windows.Forms.Label
    Friend WithEvents LabelUpdateFilename As System.Windows.Forms.Label
End Class
