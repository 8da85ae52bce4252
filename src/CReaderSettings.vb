Imports System.IO

''' <summary>
''' The reader's parameters: the table of every parameter the pages know, the values read from the
''' reader, what is sent back, and the settings file.
''' </summary>
Public Class CReaderSettings
    Private ReadOnly m_items As New List(Of CParameter)
    Private ReadOnly m_categories As New List(Of CCategory)
    Private ReadOnly m_english As New Dictionary(Of String, String)

    ''' <summary>The options dialog's "show all settings" itself, not a copy of it.</summary>
    Public Property ShowAllParametersInSettings As Boolean
        Get
            Return mySettings.ReaderSettingsShowAll
        End Get
        Set(ByVal value As Boolean)
            mySettings.ReaderSettingsShowAll = value
        End Set
    End Property

    Public Property BluetoothVersion As String = ""
    Public Property BluetoothAddress As String = ""
    Public Property WlanVersion As String = ""
    Public Property WlanMAcAddress As String = ""

    Private Const OFF_ON As String = "0=Off|1=On"
    Private Const BAUDRATES As String = "9600=9600|19200=19200|38400=38400|57600=57600|115200=115200"
    Private Const EID_FORMATS As String = "0=15 digits|1=Country and number|2=22 digits|3=HEX"
    Private Const QMENU_FUNCTIONS As String = "0=None|1=Read tags|2=Show memory|3=Erase memory|4=Send memory|5=Print|6=Settings"

    ''' <summary>
    ''' Builds one category for each RCAT value, then the parameter table in a fixed order, which is
    ''' the order in which parameters are read, sent and saved. The English captions are only
    ''' collected in m_english here; init publishes them and builds the choice lists. initSettings
    ''' runs last, so every parameter starts at its default.
    ''' </summary>
    Public Sub New()
        For Each id As CCategory.RCAT In [Enum].GetValues(GetType(CCategory.RCAT))
            m_categories.Add(New CCategory(id))
        Next
        Dim c = CCategory.RCAT.ReaderSettings
        ' For example, add("ReadMode", c, 100, …) stores "Read mode" under "6.100.0", "Single
        ' read" under "6.100.1" and "Continuous read" under "6.100.2". The choice values are {0,
        ' 1}, so DefaultValue is "0".
        add("ReadMode", c, 100, "Read mode", "0=Single read|1=Continuous read")
        add("SingleReadTime", c, 101, "Single read time", "1=1 s|2=2 s|3=3 s|5=5 s|10=10 s")
        add("ContinuousReadTime", c, 102, "Continuous read time", "0=Unlimited|30=30 s|60=1 min|120=2 min|300=5 min")
        add("DoubleReads", c, 103, "Double reads", OFF_ON)
        add("TransponderTypes", c, 140, "Tag types", "0=HDX and FDX-B|1=HDX|2=FDX-B")
        add("WirelessSync", c, 104, "Wireless synchronisation", OFF_ON)
        add("OnlineMode", c, 105, "Online mode", OFF_ON)
        add("SendCondition", c, 106, "Send condition", "0=Every read|1=New tags only")
        add("NoneStorageMode", c, 107, "Storage", "0=Store every read|1=Do not store")
        add("VibMotor", c, 108, "Vibration", OFF_ON)
        add("AudioVolume", c, 109, "Volume", "0=Off|1=Low|2=Medium|3=High")
        add("ThermoChipEnable", c, 110, "Temperature chip", OFF_ON)
        add("ThermoChipUnit", c, 111, "Temperature unit", "1=°C|2=°F")
        c = CCategory.RCAT.Display
        add("SwitchOffTime", c, 120, "Switch-off time", "1=1 min|2=2 min|5=5 min|10=10 min|30=30 min")
        add("ShowTagTime", c, 121, "Show tag for", "1=1 s|2=2 s|5=5 s|10=10 s")
        add("EidDisplayFormat", c, 122, "Tag number format", EID_FORMATS)
        add("DisplayVidBig", c, 123, "Large visual ID", OFF_ON)
        add("NoAnimalTagWarning", c, 124, "Warn of non-animal tags", OFF_ON)
        add("TimeFormat", c, 125, "Time format", "0=24 hours|1=12 hours")
        add("DateFormat", c, 126, "Date format", "0=DD.MM.YY|1=MM/DD/YY|2=YY-MM-DD")
        add("DisplayColors", c, 127, "Display colours", "0=Normal|1=Inverted")
        add("DisplayCodePage", c, 128, "Character set", "0=Latin|1=Cyrillic")
        c = CCategory.RCAT.catInterface
        add("RS232BaudRate", c, 130, "RS232 baud rate", BAUDRATES)
        add("EidDownloadFormat", c, 131, "Tag number format of downloads", EID_FORMATS)
        c = CCategory.RCAT.Bluetooth
        add("BluetoothMode", c, 150, "Bluetooth mode", "0=Off|1=Slave|2=Master")
        add("BluetoothProfile", c, 151, "Bluetooth profile", "1=Serial port|2=Keyboard (HID)")
        add("BluetoothPasskey", c, 152, "Passkey", Nothing)
        add("BluetoothPeerAddress", c, 153, "Peer address", Nothing)
        add("BluetoothBaudrate", c, 154, "Bluetooth baud rate", BAUDRATES)
        add("BtHidSuffix", c, 155, "Keyboard suffix", "0=None|1=Enter|2=Enter and line feed|3=Tab")
        c = CCategory.RCAT.Scale
        add("ScaleType", c, 160, "Scale type", "0=None|1=Standard|2=Extended")
        add("ScaleInterface", c, 161, "Scale interface", "0=Cable|1=Bluetooth")
        add("ScaleBaudrate", c, 162, "Scale baud rate", BAUDRATES)
        c = CCategory.RCAT.Printer
        add("PrinterType", c, 170, "Printer type", "0=None|1=58 mm|2=80 mm")
        add("PrinterInterface", c, 171, "Printer interface", "0=Cable|1=Bluetooth")
        add("PrinterBaudrate", c, 172, "Printer baud rate", BAUDRATES)
        add("PrinterBluetoothAddress", c, 173, "Printer Bluetooth address", Nothing)
        c = CCategory.RCAT.Wlan
        add("WlanMode", c, 180, "WLAN", OFF_ON)
        add("WlanProtocol", c, 181, "Protocol", "1=TCP server|2=TCP client|3=UDP")
        add("WlanAuthentication", c, 182, "Authentication", "0=Open|1=WPA|2=WPA2")
        add("WlanSSID", c, 183, "SSID", Nothing)
        add("WlanPassphrase", c, 184, "Passphrase", Nothing)
        add("WlanDhcpMode", c, 185, "Address", "0=Fixed|1=DHCP")
        add("WlanHostIp", c, 186, "Host address", Nothing)
        add("WlanHostPort", c, 187, "Host port", Nothing)
        add("WlanLocalIp", c, 188, "Local address", Nothing)
        add("WlanLocalPort", c, 189, "Local port", Nothing)
        add("WlanGateway", c, 190, "Gateway", Nothing)
        add("WlanNetmask", c, 191, "Netmask", Nothing)
        add("WlanBaudrate", c, 192, "WLAN baud rate", BAUDRATES)
        c = CCategory.RCAT.OutputFormat
        add("OutputFormat", c, 200, "Output format", "1=HEX 1|2=HEX 2|3=HEX 3|4=ISO 24631|5=HEX V2|6=HEX DEC|7=Text|8=Text with space|9=Custom|23=Text 16 digits|33=Text 10 digits")
        add("ThermoChipOutputFormat", c, 112, "Temperature output", "1=Number|2=With unit|3=Both units")
        ' An empty choices string gives no choices but marks the parameter as a number, so its
        ' default is "0". Nothing, as for the Bluetooth passkey, gives free text whose default is
        ' "".
        add("CustomFormat", c, 201, "Custom format", "")
        add("Iso24631Start", c, 202, "ISO 24631 start character", "")
        c = CCategory.RCAT.JoinData
        add("JoinDataBarcodeOptions", c, 210, "Barcode", "0=Off|1=Barcode|2=Barcode type|3=Barcode and type")
        ' Eleven quick-menu entries, QMenu0 to QMenu10, numbered 220 to 230. They are built as
        ' CParQMenu rather than through add, so their captions are stored here directly. Their
        ' first choice is 0, so each starts with Value "0": MenuId 0 and an empty MenuCaption.
        For i As Integer = 0 To 10
            Dim p As New CParQMenu("QMenu" & i, 220 + i, parseChoices(220 + i, QMENU_FUNCTIONS))
            m_english(p.captionKey) = "Quick menu " & (i + 1)
            m_items.Add(p)
        Next
        c = CCategory.RCAT.PrinterFormat
        ' CPrintPreview reads this number as bit flags. It starts at "0", which sets no flag.
        add("PrinterFormatFlags", c, 240, "Print format", "")
        add("PrinterFontSize", c, 241, "Font size", "0=Small|1=Normal|2=Large")
        add("PrinterLineStartCharacter", c, 242, "Line start character", "")
        add("PrinterSeparatorCharacter", c, 243, "Separator", "")
        add("PrinterTearOffLine", c, 244, "Tear-off line", "45=Dashes|61=Double line|42=Stars|95=Underline")
        c = CCategory.RCAT.PrinterHeaders
        ' The headers take numbers 250 to 255, and the two footers continue at 256 and 257.
        For i As Integer = 1 To 6
            add("PrinterHeader" & i, c, 249 + i, "Header " & i, Nothing)
        Next
        add("PrinterFooter1", c, 256, "Footer 1", Nothing)
        add("PrinterFooter2", c, 257, "Footer 2", Nothing)
        initSettings()
    End Sub

    ''' <summary>choices: "value=caption|…"; "" for a number without choices; Nothing for free text.</summary>
    Private Sub add(ByVal key As String, ByVal category As CCategory.RCAT, ByVal number As Integer, ByVal caption As String, ByVal choices As String)
        ' This is the same key that CParameter.captionKey builds from the number, so the parameter
        ' finds this caption.
        m_english("6." & number & ".0") = caption
        m_items.Add(New CParameter(key, category, number, parseChoices(number, choices), choices IsNot Nothing))
    End Sub

    ''' <summary>
    ''' Nothing and "" both return Nothing. Whether the parameter is free text or a number is
    ''' decided by add, not here. Each choice is split at its first "=" only, so a caption may
    ''' itself contain "=". The left side must convert with CInt.
    ''' </summary>
    Private Function parseChoices(ByVal number As Integer, ByVal choices As String) As Integer()
        If String.IsNullOrEmpty(choices) Then Return Nothing
        Dim values As New List(Of Integer)
        For Each choice As String In choices.Split("|"c)
            Dim kv As String() = choice.Split({"="c}, 2)
            values.Add(CInt(kv(0)))
            ' Choice captions are numbered by position from 1, not by value, matching
            ' CParameter.choiceCaptionKey(position + 1). For example, "45=Dashes|61=Double line"
            ' puts 45's caption at "6.244.1" and 61's at "6.244.2".
            m_english("6." & number & "." & values.Count) = kv(1)
        Next
        Return values.ToArray
    End Function

    Public ReadOnly Property Items As List(Of CParameter)
        Get
            ' Returns the live list, not a copy, so changes a caller makes to it change the table.
            Return m_items
        End Get
    End Property

    ''' <summary>Registers the English captions of every parameter and choice, and builds the choices.</summary>
    Public Sub init()
        ' Stores every collected English caption in captionTable under its key.
        For Each entry In m_english
            captionTable(entry.Key) = entry.Value
        Next
        ' The choice lists are rebuilt only after the captions have been stored above.
        For Each p As CParameter In m_items
            p.update_listItems()
        Next
    End Sub

    ''' <summary>Sets every value to its default; until the reader is read, every parameter counts as present.</summary>
    Public Sub initSettings()
        ' Value and ReaderValue are set equal, so setChangedReaderSettings finds nothing to send
        ' until a value is edited or loaded.
        For Each p As CParameter In m_items
            p.Value = p.DefaultValue
            p.ReaderValue = p.DefaultValue
            p.ReaderHas = True
        Next
        loadShowInSettings()
    End Sub

    ''' <summary>
    ''' The show-in-settings file lists parameter keys and category names, one a line; what it does
    ''' not list is hidden. Without the file everything is shown.
    ''' </summary>
    Private Sub loadShowInSettings()
        Dim fileName As String = myPath.get_fullFileName_showInSettings
        Dim shown As HashSet(Of String) = Nothing
        If File.Exists(fileName) Then
            ' Lines are trimmed, and blank lines and lines starting with ";" are skipped. Entries
            ' match case-insensitively against parameter keys and against RCAT names such as
            ' "catInterface".
            shown = New HashSet(Of String)(File.ReadAllLines(fileName).Select(Function(l) l.Trim).Where(Function(l) l <> "" AndAlso Not l.StartsWith(";")), StringComparer.OrdinalIgnoreCase)
        End If
        For Each cat As CCategory In m_categories
            ' A category is shown when there is no file or when the file names it.
            cat.ShowInSettings = shown Is Nothing OrElse shown.Contains(cat.Id.ToString)
        Next
        For Each p As CParameter In m_items
            ' A parameter is shown when its own key or its category's name is listed. A shown
            ' parameter then forces its category visible. For example, a file listing only
            ' "WlanSSID" shows the Wlan page with that one parameter.
            p.ShowInSettings = shown Is Nothing OrElse shown.Contains(p.Key) OrElse shown.Contains(p.Category.ToString)
            ' Every RCAT value got a category in the constructor, so this lookup finds one.
            If p.ShowInSettings Then FindCategoryFromId(p.Category).ShowInSettings = True
        Next
    End Sub

    ''' <summary>Show-all only means something while a show-in-settings file hides parameters.</summary>
    Public ReadOnly Property AllowShowAllParameterSettings As Boolean
        Get
            ' Checked on every read, so creating or deleting the file takes effect without a
            ' restart.
            Return File.Exists(myPath.get_fullFileName_showInSettings)
        End Get
    End Property

    Public Function FindParameterFromKey(ByVal key As String) As CParameter
        ' Keys match case-insensitively, and the first match wins. Returns Nothing for an unknown
        ' key; getParameterValueFromKey turns that into "".
        Return m_items.FirstOrDefault(Function(p) String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function FindCategoryFromId(ByVal id As Integer) As CCategory
        Return m_categories.FirstOrDefault(Function(c) c.Id = id)
    End Function

    Public Function getParameterValueFromKey(ByVal key As String) As String
        Dim p As CParameter = FindParameterFromKey(key)
        Return If(p Is Nothing, "", p.Value)
    End Function

    ''' <summary>-1 when the parameter is missing or not a number.</summary>
    Public Function getParameterIntValueFromKey(ByVal key As String) As Integer
        Dim value As Integer
        ' For example, a separator value "59" gives 59, while a missing key or a non-numeric value
        ' gives -1. CPrintPreview.charOf treats any code of 0 or below as no character.
        If Integer.TryParse(getParameterValueFromKey(key), value) Then Return value
        Return -1
    End Function

    Public Function countAvailableParametersInCategory(ByVal category As CCategory.RCAT) As Integer
        ' Counts parameters the reader has that are shown, or all parameters the reader has when
        ' show-all is on.
        Return m_items.Where(Function(p) p.Category = category AndAlso p.Available).Count
    End Function

    Public Sub setAllCategoryParametersAvailable(ByVal category As CCategory.RCAT, ByVal available As Boolean)
        For Each p As CParameter In m_items.Where(Function(x) x.Category = category)
            ' Only ReaderHas is changed. This affects Available and which parameters saveToFile
            ' writes.
            p.ReaderHas = available
        Next
    End Sub

    ''' <summary>Reads every parameter and the Bluetooth and WLAN modules' versions and addresses.</summary>
    Public Function requestAllReaderSettings(ByVal showProgress As Boolean) As Boolean
        ' The show-in-settings file is reloaded first, so visibility follows its current contents.
        loadShowInSettings()
        For Each p As CParameter In m_items
            ' A parameter the reader refuses (RESULT_ERROR) becomes unavailable but does not stop
            ' the loop. Any other failed answer ends the whole read with False, leaving later
            ' parameters unread.
            If Not p.requestParameterFromReader() Then Return False
            If showProgress Then myDoEvents()
        Next
        Dim answer As String = ""
        ' The module answers are expected as "version;address".
        If myDleMachine.sendCommand("BTINFO", answer) <> enumCommandResult.RESULT_OK Then Return False
        splitModuleInfo(answer, BluetoothVersion, BluetoothAddress)
        If myDleMachine.sendCommand("WLANINFO", answer) <> enumCommandResult.RESULT_OK Then Return False
        splitModuleInfo(answer, WlanVersion, WlanMAcAddress)
        Return True
    End Function

    Private Shared Sub splitModuleInfo(ByVal answer As String, ByRef version As String, ByRef address As String)
        Dim parts As String() = answer.Split(";"c)
        ' For example, "V1;ADDR" gives version "V1" and address "ADDR". An answer without ";"
        ' gives the whole answer as version and an empty address.
        version = parts(0)
        address = If(parts.Length > 1, parts(1), "")
    End Sub

    Private Function sendParameters(ByVal parameters As IEnumerable(Of CParameter), ByVal showProgress As Boolean) As Boolean
        ' The selection is copied to a list before sending, because each send changes ReaderValue,
        ' which setChangedReaderSettings' filter reads. On the first failure it stops. Parameters
        ' already sent keep their new ReaderValue, so a repeated changed-only send resumes with
        ' the rest.
        For Each p As CParameter In parameters.ToList
            If Not p.sendParameterToReader() Then Return False
            If showProgress Then myDoEvents()
        Next
        Return True
    End Function

    ''' <summary>Sends the available parameters changed since they were read.</summary>
    Public Function setChangedReaderSettings(ByVal showProgress As Boolean) As Boolean
        ' The comparison is of strings, so "05" against "5" counts as a change.
        Return sendParameters(m_items.Where(Function(p) p.Available AndAlso p.Value <> p.ReaderValue), showProgress)
    End Function

    Public Function setAllReaderSettings(ByVal showProgress As Boolean) As Boolean
        ' Sends every available parameter, whether changed or not.
        Return sendParameters(m_items.Where(Function(p) p.Available), showProgress)
    End Function

    Public Function sendQmenuSettings(ByVal showProgress As Boolean) As Boolean
        ' Sends only the quick-menu entries, subject to the same availability rule.
        Return sendParameters(m_items.Where(Function(p) p.Available AndAlso p.Category = CCategory.RCAT.Qmenu), showProgress)
    End Function

    ''' <summary>The first line of every reader-settings file.</summary>
    Public Shared ReadOnly Property fileHeader As String
        Get
            ' loadFromFile demands this exact first line. Because it contains the application
            ' title, a file written under another title is rejected.
            Return "; " & My.Application.Info.Title & " reader settings"
        End Get
    End Property

    Public Sub saveToFile(ByVal fileName As String)
        Dim lines As New List(Of String) From {fileHeader}
        ' Writes one "key=value" line per parameter the reader has, in table order. A value
        ' containing "=" survives loading, since loading splits at the first "=".
        lines.AddRange(m_items.Where(Function(p) p.ReaderHas).Select(Function(p) p.Key & "=" & p.Value))
        File.WriteAllLines(fileName, lines)
    End Sub

    ''' <summary>
    ''' Takes the values of the keys it knows; nothing reaches the reader until an upload. A file it
    ''' cannot read, or of another kind, is shown as an error and changes no value.
    ''' </summary>
    Public Sub loadFromFile(ByVal fileName As String)
        Dim lines As String()
        Try
            lines = File.ReadAllLines(fileName)
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            MsgBoxError(ex.Message, 0)
            Return
        End Try
        ' An empty file or a different first line is rejected before any value is touched.
        If lines.Length = 0 OrElse lines(0) <> fileHeader Then
            MsgBoxError_wrong_file_type()
            Return
        End If
        For Each line As String In lines.Skip(1)
            ' Lines without "=" and unknown keys are skipped, and keys match case-insensitively.
            ' Values are taken as written, without checking them against the choices; ReaderValue
            ' stays as it was, so loaded differences count as changes.
            Dim i As Integer = line.IndexOf("="c)
            If i < 0 Then Continue For
            Dim p As CParameter = FindParameterFromKey(line.Substring(0, i))
            If p IsNot Nothing Then p.Value = line.Substring(i + 1)
        Next
    End Sub

    ''' <summary>Joins each parameter to the control of its key on the tab pages and shows its value.</summary>
    Public Sub ItemsToControls(ByVal tabControl As TabControl)
        For Each p As CParameter In m_items
            Dim c As Control = findControl(tabControl, p.Key)
            ' A parameter without a matching control keeps whatever Control it had before.
            If c Is Nothing Then Continue For
            p.Control = c
            ' findControl returns only IParameterControl controls, so this cast holds. The link
            ' goes both ways: the parameter knows its control, and the control knows its
            ' parameter.
            CType(c, IParameterControl).Parameter = p
            ' updateControl refreshes only ucParComboBox2 and ucComboText controls.
            p.updateControl()
        Next
    End Sub

    Private Shared Function findControl(ByVal container As Control, ByVal key As String) As Control
        ' Searches depth-first through nested containers, so a control on any page or panel is
        ' found. The first match in control order is returned.
        For Each c As Control In container.Controls
            If TypeOf c Is IParameterControl AndAlso String.Equals(CType(c, IParameterControl).Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Dim found As Control = findControl(c, key)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function
End Class
