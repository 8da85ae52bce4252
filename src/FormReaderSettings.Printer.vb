' Lets the reader-settings form show, edit and transfer the printer format flags and header and
' footer lines, and also handles captions, quick-menu visibility, connection-state changes and the
' output-format settings tab. Values live in parameters held by myReaderSettings. The
' *ValuesToControls methods copy them into controls with bUpdating set, so change handlers that
' check it skip writing back. The *ControlsToValues methods copy controls back into parameters.
' Download and upload walk a fixed key list between two transmission_start_stop_readersettings
' calls and stop at the first failed transfer.
Option Strict On
Option Explicit On

Imports System.Text


Partial Public Class FormReaderSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts the PrinterFormatFlags value into a CFlags bit set and maps single bits onto the
    ''' format controls. Example: the value "1030" (1024 + 4 + 2) selects the HEX radio button and
    ''' checks country code and separator, with every other check box cleared. It then fills the
    ''' font size, start character, separator and tear-off controls from their own parameters.
    ''' </summary>
    Private Sub printerFormatValuesToControls()
        Dim par As CParameter
        Dim flags As CFlags

        ' get format flags from reader
        par = myReaderSettings.FindParameterFromKey("PrinterFormatFlags")
        If par IsNot Nothing Then
            flags = New CFlags()
            With par
                ' An empty value is not converted, because CInt("") would throw, so flags keep
                ' whatever a new CFlags holds.
                If 0 < .Value.Length Then
                    ' The text must be an Integer number that is not negative: CUInt of a negative
                    ' Integer raises an OverflowException.
                    flags.Value = CUInt(CInt(.Value))
                End If
            End With

            ' update GUI
            bUpdating = True

            ' Format
            If flags.isBitMaskSet(2) Then
                ' Bit 2 chooses between the two tag-number formats: set gives HEX, clear gives
                ' ISO.
                rbPrinterTagnumerHEX.Checked = True
            Else
                rbPrinterTagnumerISO.Checked = True
            End If

            chkPrinterFormat_tagCounter.Checked = flags.isBitMaskSet(1)
            chkPrinterFormat_countryCode.Checked = flags.isBitMaskSet(4)

            chkPrinterFormat_animalFlag.Checked = flags.isBitMaskSet(8)
            chkPrinterFormat_tagType.Checked = flags.isBitMaskSet(16)
            chkPrinterFormat_Time.Checked = flags.isBitMaskSet(32)
            chkPrinterFormat_date.Checked = flags.isBitMaskSet(64)
            chkPrinterFormat_space.Checked = flags.isBitMaskSet(128)
            chkPrinterFormat_indentation.Checked = flags.isBitMaskSet(256)
            chkPrinterFormat_autoTearOff.Checked = flags.isBitMaskSet(512)
            chkPrinterFormat_separator.Checked = flags.isBitMaskSet(1024)
            chkPrinterFormat_startCharacter.Checked = flags.isBitMaskSet(2048)
            chkPrinterFormat_tearOffLine.Checked = flags.isBitMaskSet(4096)
            ' Bit 65536 picks combo index 1, and clear picks index 0. These are the two items
            ' built by updateComboBoxCcFormat. Bits 8192 to 32768 are not read here.
            ComboBoxPrinterFormat_ccFormat.SelectedIndex = If(flags.isBitMaskSet(65536), 1, 0)
        End If

        ' font size
        setComboBoxFromParameterValue(ComboBoxPrinterFormat_fontSize, "PrinterFontSize")
        setTextBoxChrFromParameterValue(TextBoxPrinterFormat_startCharacter, "PrinterLineStartCharacter")
        setTextBoxChrFromParameterValue(TextBoxPrinterFormat_separatorCharacter, "PrinterSeparatorCharacter")
        setComboBoxFromParameterValue(ComboBoxPrinterFormat_tearOffLine, "PrinterTearOffLine")

        ' Cleared only after every control is set, so the change events raised by the assignments
        ' above are ignored by handlers that test bUpdating.
        bUpdating = False
    End Sub

    ''' <summary>
    ''' Reads the five printer-format parameters from the reader in the order shown. A key unknown
    ''' to myReaderSettings is skipped and leaves b unchanged. The first failed request sets b to
    ''' False, and the keys after it are not requested. The controls are refreshed only when every
    ''' request succeeded.
    ''' </summary>
    Private Sub _download_printerFormatFlags()
        Dim par As CParameter
        Dim b As Boolean
        Dim keys() As String

        ' check connected reader supports this function
        par = myReaderSettings.FindParameterFromKey("PrinterFormatFlags")
        ' A reader without PrinterFormatFlags has none of these settings, so no transmission is
        ' started at all.
        If par Is Nothing Then
            Exit Sub
        End If

        b = True
        transmission_start_stop_readersettings(True)

        keys = {"PrinterFormatFlags", _
                "PrinterFontSize", _
                "PrinterLineStartCharacter", _
                "PrinterSeparatorCharacter", _
                "PrinterTearOffLine"}
        For Each key As String In keys
            If b Then
                par = myReaderSettings.FindParameterFromKey(key)
                If par IsNot Nothing Then
                    b = par.requestParameterFromReader
                End If
            End If
        Next

        ' Runs whether or not the requests succeeded, so every start call has a matching stop.
        transmission_start_stop_readersettings(False)

        If b Then
            printerFormatValuesToControls()
        End If
    End Sub

    Private Sub ButtonGetPrinterFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetPrinterFormat.Click
        _download_printerFormatFlags()
        ' The preview is redrawn even after a failed download, using whatever parameter values are
        ' currently held.
        printerShowExampleLine()
    End Sub

    ''' <summary>
    ''' Ignored while bUpdating is set. Otherwise the order matters: the controls are written to the
    ''' parameters first, so that updateGUI and the preview line both read the new values.
    ''' </summary>
    Private Sub printerFormatChanged_handler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bUpdating Then
            printerFormatControlsToValues()
            updateGUI()
            printerShowExampleLine()
        End If
    End Sub

    ''' <summary>
    ''' Draws the preview text and sizes two bars against the printer's line length. Example: with a
    ''' green panel 300 wide, a 40-character preview and 32 characters per line, w_red = 300 * 40 /
    ''' 32 = 375. Green is then clamped to 300, and red is clamped to the red panel's width.
    ''' </summary>
    Private Sub printerShowExampleLine()
        Dim uc As System.Windows.Forms.Control

        ' update printer type from control
        uc = findControlFromKey("PrinterType")
        ' The PrinterType control's current selection is pushed into its parameter first, so
        ' getCharactersPerLine sees the type now chosen and not the last one stored.
        If TypeOf uc Is ucParComboBox2 Then
            CType(uc, ucParComboBox2).updateParameterValue()
        End If

        LabelPrintExampleText.Text = (New CPrintPreview).strPreview()


        ' These CInt conversions lie outside the Try below, so a non-numeric PrinterType or
        ' PrinterFontSize value is not handled by its Catch.
        Dim printerType As Integer = CInt(myReaderSettings.getParameterValueFromKey("PrinterType"))
        Dim fontSize As Integer = CInt(myReaderSettings.getParameterValueFromKey("PrinterFontSize"))
        Dim charsPerLine As Integer = getCharactersPerLine(printerType, fontSize)
        Dim textLength As Integer = LabelPrintExampleText.Text.Length
        Dim w_panel As Integer = PanelPrintExampleGreen.Width
        Dim w_green, w_red As Integer

        Try
            ' Integer "/" gives a Double here. If charsPerLine is 0, the result is Infinity, or
            ' NaN when the text is also empty. CInt then throws, and the Catch shows the message.
            w_red = CInt(w_panel * textLength / charsPerLine)
            w_green = w_red
            If w_green > w_panel Then w_green = w_panel
            w_panel = PanelPrintExampleRed.Width
            If w_red > w_panel Then w_red = w_panel

            LabelPrintExampleGreen.Width = w_green
            LabelPrintExampleRed.Width = w_red

        Catch ex As Exception
            CGuiHelper.MsgBoxError(ex.Message, 0)
        End Try

    End Sub

    ''' <summary>
    ''' Same preview as printerShowExampleLine, but both bars get Panel1's width scaled by text
    ''' length over line length. It does not clamp, does not refresh PrinterType first and does not
    ''' catch exceptions.
    ''' </summary>
    Private Sub printerShowExampleLine_org()
        LabelPrintExampleText.Text = (New CPrintPreview).strPreview()


        Dim printerType As Integer = CInt(myReaderSettings.getParameterValueFromKey("PrinterType"))
        Dim fontSize As Integer = CInt(myReaderSettings.getParameterValueFromKey("PrinterFontSize"))
        Dim charsPerLine As Integer = getCharactersPerLine(printerType, fontSize)
        Dim pGreen As Double = LabelPrintExampleText.Text.Length / charsPerLine
        LabelPrintExampleGreen.Width = CInt(Panel1.Width * pGreen)
        LabelPrintExampleRed.Width = LabelPrintExampleGreen.Width
    End Sub

    ''' <summary>
    ''' Sends the five printer-format parameters in the same order as the download. A missing key is
    ''' skipped, and sending stops after the first failure. Unlike the download, it does not first
    ''' check that PrinterFormatFlags exists, and it does not use the overall result.
    ''' </summary>
    Private Sub _upload_printerFormatFlags()
        Dim par As CParameter
        Dim b As Boolean
        Dim keys() As String

        b = True
        transmission_start_stop_readersettings(True)

        keys = {"PrinterFormatFlags", _
                "PrinterFontSize", _
                "PrinterLineStartCharacter", _
                "PrinterSeparatorCharacter", _
                "PrinterTearOffLine"}

        For Each key As String In keys
            If b Then
                par = myReaderSettings.FindParameterFromKey(key)
                If par IsNot Nothing Then
                    b = par.sendParameterToReader
                End If
            End If
        Next

        transmission_start_stop_readersettings(False)
    End Sub

    Private Sub ButtonSetPrinterFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetPrinterFormat.Click
        _upload_printerFormatFlags()
    End Sub

    ''' <summary>
    ''' Copies the six header and two footer text boxes into their parameters. A key the reader
    ''' lacks is skipped. It returns at once while bUpdating is set, so values being loaded into the
    ''' boxes are not written straight back.
    ''' </summary>
    Private Sub printerHeaderControlsToValues()
        If bUpdating Then Exit Sub

        Dim par As CParameter
        par = myReaderSettings.FindParameterFromKey("PrinterHeader1")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader1.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader2")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader2.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader3")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader3.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader4")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader4.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader5")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader5.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader6")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterHeader6.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterFooter1")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterFooter1.Text
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterFooter2")
        If par IsNot Nothing Then
            par.Value = TextBoxPrinterFooter2.Text
        End If
    End Sub

    ''' <summary>
    ''' Fills the eight header and footer boxes from their parameters with bUpdating set. Each
    ''' assignment still raises TextChanged. printerHeaderControlsToValues then exits early, but
    ''' _show_preview_headers still runs, so the preview follows each loaded line.
    ''' </summary>
    Private Sub printerHeaderValuesToControls()
        bUpdating = True

        Dim par As CParameter

        par = myReaderSettings.FindParameterFromKey("PrinterHeader1")
        If par IsNot Nothing Then
            TextBoxPrinterHeader1.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader2")
        If par IsNot Nothing Then
            TextBoxPrinterHeader2.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader3")
        If par IsNot Nothing Then
            TextBoxPrinterHeader3.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader4")
        If par IsNot Nothing Then
            TextBoxPrinterHeader4.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader5")
        If par IsNot Nothing Then
            TextBoxPrinterHeader5.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterHeader6")
        If par IsNot Nothing Then
            TextBoxPrinterHeader6.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterFooter1")
        If par IsNot Nothing Then
            TextBoxPrinterFooter1.Text = par.Value
        End If

        par = myReaderSettings.FindParameterFromKey("PrinterFooter2")
        If par IsNot Nothing Then
            TextBoxPrinterFooter2.Text = par.Value
        End If

        bUpdating = False

    End Sub

    ''' <summary>
    ''' Sends the six headers and two footers in order, using the same rules as the format upload:
    ''' missing keys are skipped and sending stops at the first failure.
    ''' </summary>
    Private Sub _upload_printerHeaders()
        Dim par As CParameter
        Dim b As Boolean
        Dim keys() As String

        b = True
        transmission_start_stop_readersettings(True)

        keys = {"PrinterHeader1", _
                "PrinterHeader2", _
                "PrinterHeader3", _
                "PrinterHeader4", _
                "PrinterHeader5", _
                "PrinterHeader6", _
                "PrinterFooter1", _
                "PrinterFooter2"}

        For Each key As String In keys
            If b Then
                par = myReaderSettings.FindParameterFromKey(key)
                If par IsNot Nothing Then
                    b = par.sendParameterToReader
                End If
            End If
        Next

        transmission_start_stop_readersettings(False)
    End Sub

    ''' <summary>
    ''' Requests the eight header and footer parameters. The text boxes are refreshed only if no
    ''' request failed.
    ''' </summary>
    Private Sub _download_printerHeaders()
        Dim par As CParameter
        Dim b As Boolean
        Dim keys() As String

        b = True
        transmission_start_stop_readersettings(True)

        keys = {"PrinterHeader1", _
                "PrinterHeader2", _
                "PrinterHeader3", _
                "PrinterHeader4", _
                "PrinterHeader5", _
                "PrinterHeader6", _
                "PrinterFooter1", _
                "PrinterFooter2"}

        For Each key As String In keys
            If b Then
                par = myReaderSettings.FindParameterFromKey(key)
                If par IsNot Nothing Then
                    b = par.requestParameterFromReader
                End If
            End If
        Next

        transmission_start_stop_readersettings(False)

        If b Then
            printerHeaderValuesToControls()
        End If
    End Sub

    Private Sub ButtonSetPrinterHeaders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetPrinterHeaders.Click
        _upload_printerHeaders()
    End Sub

    Private Sub ButtonGetPrinterHeaders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetPrinterHeaders.Click
        _download_printerHeaders()
    End Sub

    ''' <summary>
    ''' Wires every header and footer box to one shared handler. AddHandler adds another delegate on
    ''' each call, so calling this twice would run the handler twice per edit.
    ''' </summary>
    Private Sub setPrinterHeadersHandler()
        AddHandler TextBoxPrinterHeader1.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterHeader2.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterHeader3.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterHeader4.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterHeader5.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterHeader6.TextChanged, AddressOf printerHeadersChanged_handler

        AddHandler TextBoxPrinterFooter1.TextChanged, AddressOf printerHeadersChanged_handler
        AddHandler TextBoxPrinterFooter2.TextChanged, AddressOf printerHeadersChanged_handler
    End Sub

    Private Sub printerHeadersChanged_handler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        printerHeaderControlsToValues()
        _show_preview_headers()
    End Sub

    ''' <summary>
    ''' Builds the preview from the text boxes, not from the parameters. A non-empty line gets
    ''' vbCrLf plus the newline from AppendLine, so a blank line follows it. An empty box adds
    ''' nothing at all, not even a blank line.
    ''' </summary>
    Private Sub _show_preview_headers()
        Dim sb As New Text.StringBuilder

        ' Headers
        If 0 <> TextBoxPrinterHeader1.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader1.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterHeader2.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader2.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterHeader3.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader3.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterHeader4.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader4.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterHeader5.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader5.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterHeader6.TextLength Then
            sb.AppendLine(TextBoxPrinterHeader6.Text & vbCrLf)
        End If

        ' Fixed sample tag lines placed between the headers and footers so the layout can be
        ' judged.
        sb.AppendLine("Group 1")
        sb.AppendLine("# 1 980 000012345678")
        sb.AppendLine("# 2 980 000034567890")
        sb.AppendLine("# 3 980 000000000276")
        sb.AppendLine()

        sb.AppendLine("My Farm")
        sb.AppendLine("# 1 980 000884532411")
        sb.AppendLine("# 1 980 000884532412")
        sb.AppendLine()

        ' Footer
        If 0 <> TextBoxPrinterFooter1.TextLength Then
            sb.AppendLine(TextBoxPrinterFooter1.Text & vbCrLf)
        End If

        If 0 <> TextBoxPrinterFooter2.TextLength Then
            sb.AppendLine(TextBoxPrinterFooter2.Text & vbCrLf)
        End If

        LabelPrinterPreviewHeaders.Text = sb.ToString

    End Sub

    ''' <summary>
    ''' Each assignment raises TextChanged. If the header handlers are attached and bUpdating is
    ''' clear, the empty texts are written to the parameters and the preview is rebuilt. Nothing is
    ''' sent to the reader.
    ''' </summary>
    Private Sub _clear_headers()
        TextBoxPrinterHeader1.Text = ""
        TextBoxPrinterHeader2.Text = ""
        TextBoxPrinterHeader3.Text = ""
        TextBoxPrinterHeader4.Text = ""
        TextBoxPrinterHeader5.Text = ""
        TextBoxPrinterHeader6.Text = ""

        TextBoxPrinterFooter1.Text = ""
        TextBoxPrinterFooter2.Text = ""
    End Sub

    Private Sub ButtonPrinterHeadersClearFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrinterHeadersClearFields.Click
        _clear_headers()
    End Sub

    Private Sub ButtonUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpload.Click
        ' Before the changed settings are uploaded, every Wlan-category parameter gets its
        ' availability from is_wlan_available.
        myReaderSettings.setAllCategoryParametersAvailable(CCategory.RCAT.Wlan, is_wlan_available())
        uploadChangedSettingsToReader()
    End Sub

    Private Sub TextBoxPrinterFormat_startCharacter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPrinterFormat_startCharacter.GotFocus
        ' Selecting all on focus means that typing replaces the whole content of this character
        ' box.
        TextBoxPrinterFormat_startCharacter.SelectAll()
    End Sub

    Private Sub TextBoxPrinterFormat_separatorCharacter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPrinterFormat_separatorCharacter.GotFocus
        TextBoxPrinterFormat_separatorCharacter.SelectAll()
    End Sub

    Public Sub registerCaptions()
        ' The form's Tag is used as the translation key for both the form and the context menu.
        modTranslation.registerCaptions_form(Me, ToolTip1, CStr(Me.Tag))
        modTranslation.registerCaptions_toolStrip(CStr(Me.Tag), ContextMenuUpdate)
    End Sub

    ''' <summary>
    ''' Reapplies translated captions and then rebuilds the lists and combo boxes whose item texts
    ''' are translated, so they follow the current language.
    ''' </summary>
    Public Sub setCaptions()
        modTranslation.setCaptions_form(Me, ToolTip1)
        modTranslation.setCaptions_toolstrip(ContextMenuUpdate, CStr(Me.Tag))
        setParameterControlsCaptions()
        initQuickMenuControls()
        updateListBoxCategory()
        fillComboBoxCustomFieldDelimiter()
        fillComboBoxCustomFormatInitialCharacter()
        updateComboBoxCcFormat()
    End Sub

    Public Sub updateComboBoxCcFormat()
        Dim items() As ListItem
        ' Values 0 and 1 match the indexes chosen from bit 65536 in printerFormatValuesToControls.
        items = buildListItemsFromStringKeys(New Object() {0, "6.567.2", 1, "6.567.3"})
        updateComboBoxDataSource(ComboBoxPrinterFormat_ccFormat, items)
    End Sub

    Private Sub updateListBoxCategory()
        For index = 0 To ListBoxReaderSettings.Items.Count - 1
            If TypeOf ListBoxReaderSettings.Items(index) Is TabPage Then
                Dim page As TabPage = CType(ListBoxReaderSettings.Items(index), TabPage)
                ' Storing each TabPage back into its own slot makes the ListBox redraw that entry,
                ' so it shows the page's current text after captions change.
                ListBoxReaderSettings.Items(index) = page
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets each parameter control's caption from its Tag. A leading "k" or "K" is dropped when the
    ''' tag is longer than one character: "kPrinterType" becomes "PrinterType", while "k" stays "k".
    ''' An empty or Nothing caption keeps the existing text. ucComboText gets its Caption property,
    ''' and other controls get Text.
    ''' </summary>
    Private Sub setParameterControlsCaptions()
        Dim key As String
        Dim caption As String = ""

        For Each uc As Windows.Forms.Control In availableControls

            ' set caption of control
            key = ""
            If uc.Tag IsNot Nothing Then
                key = CStr(uc.Tag)
            End If
            If key.Length > 1 AndAlso key.Substring(0, 1).ToLower = "k" Then
                key = key.Substring(1)
            End If

            caption = getCaption(key)
            If caption IsNot Nothing AndAlso caption <> "" Then
                If TypeOf uc Is ucComboText Then
                    CType(uc, ucComboText).Caption = caption
                Else
                    uc.Text = caption
                End If
            End If



            ' preset value of ComboBox'es from ReaderSettings
            If TypeOf (uc) Is ucParComboBox2 Then
                ' Parameter combo boxes also get their item lists rebuilt from their parameters
                ' here.
                updateControlDatasource(CType(uc, ucParComboBox2))
            End If

        Next

        ' update static ComboBoxes from ReaderSettings
        updateStaticControlDatasource(ComboBoxPrinterFormat_fontSize, "PrinterFontSize")

        ' The font size and tear-off combo boxes are not in availableControls, so they are filled
        ' separately.
        updateControl_printerTearOffLine()

    End Sub

    ''' <summary>
    ''' Looks up the parameter by the control's Key. If the reader has no such parameter, the
    ''' control keeps its current list.
    ''' </summary>
    Private Sub updateControlDatasource(ByVal uc As ucParComboBox2)
        Dim par As CParameter

        par = myReaderSettings.FindParameterFromKey(uc.Key)
        If par IsNot Nothing Then
            uc.UpdateDataSource(par.update_listItems)
        End If
    End Sub

    Private Sub updateStaticControlDatasource(ByVal cb As System.Windows.Forms.ComboBox, ByVal key As String)
        Dim par As CParameter

        par = myReaderSettings.FindParameterFromKey(key)
        If par IsNot Nothing Then
            updateComboBoxDataSource(cb, par.update_listItems)
        End If
    End Sub

    Private Sub updateControl_printerTearOffLine()
        updateComboBoxDataSource(ComboBoxPrinterFormat_tearOffLine, buildListItems_printerTearOff)
    End Sub

    Private Sub FormReaderSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs once, when the form is first shown, so the controls get captions and lists before
        ' the first use.
        setParameterControlsCaptions()

        addTranslationMouseHandlers(PanelReaderSettings)
    End Sub

    ''' <summary>
    ''' Shows the quick-menu control only when its parameter is available, and registers it for
    ''' translation only in that case. A key the reader lacks leaves the control's visibility
    ''' unchanged.
    ''' </summary>
    Private Sub configQuickMenu(ByVal key As String, ByVal uc As ucComboText)
        Dim par As CParameter

        par = myReaderSettings.FindParameterFromKey(key)
        If par Is Nothing Then
            Exit Sub
        End If

        uc.Visible = par.Available
        If par.Available AndAlso translationToolActive Then
            register_ucComboText(uc, key)
        End If

    End Sub

    Private Sub configPanelQuickMenuConfig()
        ' show quickMenu controls
        configQuickMenu("QMenu0", UcComboText1)
        configQuickMenu("QMenu1", UcComboText2)
        configQuickMenu("QMenu2", UcComboText3)
        configQuickMenu("QMenu3", UcComboText4)
        configQuickMenu("QMenu4", UcComboText5)
        configQuickMenu("Qmenu5", UcComboText6)
        configQuickMenu("Qmenu6", UcComboText7)
        configQuickMenu("Qmenu7", UcComboText8)
        configQuickMenu("Qmenu8", UcComboText9)
        configQuickMenu("Qmenu9", UcComboText10)
        configQuickMenu("Qmenu10", UcComboText11)

        ' The quick-menu get/set panel is hidden every time this runs, whichever menus are
        ' available.
        PanelGetSetQuickMenu.Visible = False
    End Sub

    ''' <summary>
    ''' Marks the loaded settings stale. They are reread at once only if this form is the active MDI
    ''' child. Otherwise handle_window_activated rereads them the next time the window is activated
    ''' while connected.
    ''' </summary>
    Private Sub handle_readerSettingsConfigChanged()

        bSettingsAvailable = False

        ' refresh gui of actual reader settings
        If Form1.ActiveMdiChild Is Me Then
            readSettingsFromReader()
        End If

        enable_settings_view()
    End Sub

    Private Sub handle_connectionChanged()

        ' On disconnect the settings are only marked unavailable. On connect they are reread only
        ' if this form is the active MDI child.
        If Not myConnection.Connected Then
            bSettingsAvailable = False
        Else

            ' reader connected
            ' - refresh gui of actual reader settings
            If Form1.ActiveMdiChild Is Me Then
                readSettingsFromReader()
            End If
        End If

        enable_settings_view()

    End Sub

    ''' <summary>
    ''' True only for an address of exactly 12 characters that is not "FFFFFFFFFFFF" in any letter
    ''' case. For example, "" and "ffffffffffff" both give False.
    ''' </summary>
    Private Function is_wlan_available() As Boolean
        If myReaderSettings.WlanMAcAddress.Length <> 12 OrElse
                myReaderSettings.WlanMAcAddress.ToUpper = "FFFFFFFFFFFF" Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same test as is_wlan_available, applied to the Bluetooth address.
    ''' </summary>
    Private Function is_bluetooth_available() As Boolean
        If myReaderSettings.BluetoothAddress.Length <> 12 Then
            Return False
        End If

        If myReaderSettings.BluetoothAddress.ToUpper = "FFFFFFFFFFFF" Then
            Return False
        End If

        Return True
    End Function

    Private Sub check_settings_view()
        init_listBoxCategories(False)
    End Sub

    ''' <summary>
    ''' The settings panel and the "not available" label are always shown in opposite states. When
    ''' settings are unavailable, an open context menu is closed.
    ''' </summary>
    Private Sub enable_settings_view()
        Dim available As Boolean = bSettingsAvailable

        PanelReaderSettings.Visible = available
        LabelDeviceSettingsNotAvailable.Visible = Not available
        If available Then
            ListBoxReaderSettings.Focus()
        End If

        If Not available Then
            ' close contextMenu
            ContextMenuUpdate.Close()
        End If

    End Sub

    Private Sub hide_settings_view(ByVal caption As String)
        With LabelDeviceSettingsNotAvailable
            .Text = caption
            .Visible = True
            .BringToFront()
            ' Refresh paints the label right away instead of waiting for the next paint message.
            .Refresh()
        End With

    End Sub

    Private Sub handle_window_activated()
        Me.Activate()

        If Not bSettingsAvailable And myConnection.Connected Then
            ' - refresh gui of actual reader settings
            readSettingsFromReader()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first control in availableControls whose Key matches, ignoring letter case, or
    ''' Nothing if none does. Every control in that list must implement IParameterControl, or the
    ''' CType raises InvalidCastException.
    ''' </summary>
    Private Function findControlFromKey(ByVal key As String) As Windows.Forms.Control
        Dim ip As IParameterControl

        For Each uc As Windows.Forms.Control In availableControls
            ip = CType(uc, IParameterControl)

            ' find control from Key
            If 0 = StrComp(ip.Key, key, CompareMethod.Text) Then
                Return uc
            End If

        Next
        Return Nothing
    End Function

    Private Sub enableControlFromKey(ByVal key As String, ByVal enabled As Boolean)
        Dim uc As Windows.Forms.Control

        uc = findControlFromKey(key)
        If uc IsNot Nothing Then
            If TypeOf uc Is ucParComboBox2 Then
                CType(uc, ucParComboBox2).Enabled = enabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 both when no control is found and when the control is not a ucParComboBox2. A
    ''' combo item whose data is -1 therefore looks the same as a missing control.
    ''' </summary>
    Private Function getControlValueFromKey(ByVal key As String) As Integer
        Dim uc As Windows.Forms.Control


        uc = findControlFromKey(key)
        If uc IsNot Nothing AndAlso TypeOf uc Is ucParComboBox2 Then
            Return CType(uc, ucParComboBox2).ItemData
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Enables dependent controls from the values selected in other combo boxes. A key whose
    ''' control is missing returns -1 and leaves its dependents unchanged.
    ''' </summary>
    Private Sub updateControls()
        Dim b As Boolean
        Dim value As Integer

        value = getControlValueFromKey("WlanDhcpMode")
        If -1 <> value Then

            b = False
            ' DHCP mode 1 disables the static address fields, and every other value enables them.
            If 1 <> value Then b = True
            enableControlFromKey("WlanLocalIp", b)
            enableControlFromKey("WlanGateway", b)
            enableControlFromKey("WlanNetmask", b)
        End If

        value = getControlValueFromKey("WlanProtocol")
        If -1 <> value Then
            ' Protocol 1 disables the host port and IP. Protocol 2 disables the local port. Any
            ' other value enables all three.
            enableControlFromKey("WlanHostPort", 1 <> value)
            enableControlFromKey("WlanHostIp", 1 <> value)
            enableControlFromKey("WlanLocalPort", 2 <> value)
        End If

        ' check bluetooth profile
        value = getControlValueFromKey("BluetoothProfile")
        If -1 <> value Then
            ' The HID suffix is enabled only for profile 2.
            enableControlFromKey("BtHidSuffix", 2 = value)
        End If

        ' check thermochip mode
        Dim mode As Integer = getControlValueFromKey("ThermoChipEnable")
        If mode <> -1 Then
            ' Unit and output format are enabled only when ThermoChipEnable is 1.
            enableControlFromKey("ThermoChipUnit", 1 = mode)
            enableControlFromKey("ThermoChipOutputFormat", 1 = mode)
        End If
    End Sub

    ' *************************************************************************************************
    ' *************************************************************************************************
    ' ************************************* EXPORT OUTPUT FORMAT **************************************
    ' *************************************************************************************************
    ' *************************************************************************************************

    Private Sub showOutputFormatSettings()
        ' The values are loaded into the controls first, so the tab choice and the example string
        ' are based on the loaded values.
        outputFormatValuesToControls()
        enableOutputFormatSettings()
        showOutputFormatExampleString()
    End Sub

    Private Sub showOutputFormatExampleString()
        LabelCustomFormatExample.Text = getOutputFormatExampleString()
    End Sub

    ''' <summary>
    ''' Chooses the settings tab from the OutputFormat value. For 9, the custom-format tab is shown,
    ''' and for 4 the ISO 24631 tab, each only if its parameter is available. Otherwise those two
    ''' values show the "not available" tab. Any other value, including -1 for a missing control,
    ''' shows the "no settings" tab. The group box is enabled only when a real settings tab was
    ''' chosen.
    ''' </summary>
    Private Sub enableOutputFormatSettings()
        Dim tabPage As TabPage
        Dim par As CParameter
        Dim active As Boolean

        tabPage = TabPageSettingsNotAvailable
        Select Case getControlValueFromKey("OutputFormat")
            Case 9
                par = myReaderSettings.FindParameterFromKey("CustomFormat")
                If par IsNot Nothing AndAlso par.Available Then
                    tabPage = TabPageCustomFormatSettings
                    active = True
                End If

            Case 4
                par = myReaderSettings.FindParameterFromKey("Iso24631Start")
                If par IsNot Nothing AndAlso par.Available Then
                    tabPage = TabPageIso24631Settings
                    active = True
                End If

            Case Else
                tabPage = TabPageNoSettings

        End Select

        ' Changing SelectedTab can move the focus. If it was on the output-format control, it is
        ' given back so the user can keep changing that value.
        If TabControlOutputFormatSettings.SelectedTab IsNot tabPage Then
            Dim fc As Control
            fc = Me.ActiveControl
            TabControlOutputFormatSettings.SelectedTab = tabPage

            ' reset focus
            If fc Is controlOutputFormat Then
                fc.Focus()
            End If
        End If

        GroupBoxOutputFormatSettings.Enabled = active
    End Sub

    ''' <summary>
    ''' For QMenu0 to QMenu10, it copies the id and text of the ucComboText with the same key into
    ''' the parameter. Each such parameter must be a CParQMenu, and the panel must hold a matching
    ''' ucComboText, or the casts fail. Header and footer boxes are then written too.
    ''' </summary>
    Private Sub quickMenuControlsToValues()
        If bUpdating Then Exit Sub

        Dim key As String
        Dim par As CParameter

        For i = 0 To 10
            key = "QMenu" & i.ToString
            par = myReaderSettings.FindParameterFromKey(key)
            If par IsNot Nothing Then
                Dim uc As ucComboText = CType(searchControlFromKeyInContainer(PanelQuickMenuConfig, key), ucComboText)
                CType(par, CParQMenu).MenuId = uc.itemData
                CType(par, CParQMenu).MenuCaption = uc.itemText

            End If
        Next

        printerHeaderControlsToValues()
    End Sub

    ''' <summary>
    ''' Temporarily sets the model to AWR300 and turns on ShowAllParametersInSettings, then rebuilds
    ''' the settings, the category list and the controls, so translators see every setting. Both
    ''' values are then restored. The settings built while they were overridden stay in place.
    ''' </summary>
    Private Sub showAllSettingsInTranslationMode()
        Dim bShowAll As Boolean
        Dim readerModel As ReaderVersion.ReaderModelConstants

        ' force display all settings
        setShowAllReaderSettings(True)

        bShowAll = myReaderSettings.ShowAllParametersInSettings
        readerModel = myReaderVersion.ReaderModel
        myReaderVersion.ReaderModel = ReaderVersion.ReaderModelConstants.AWR300
        myReaderSettings.ShowAllParametersInSettings = True
        myReaderSettings.initSettings()

        init_listBoxCategories(True)
        initControls()
        With Me.PanelReaderSettings
            .Visible = True
            .BringToFront()
        End With

        myReaderVersion.ReaderModel = readerModel
        myReaderSettings.ShowAllParametersInSettings = bShowAll

    End Sub

    Private Sub ButtonShowAllSettingsInTranslationMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowAllSettingsInTranslationMode.Click
        ' Does nothing unless the translation tool is active.
        If translationToolActive Then
            showAllSettingsInTranslationMode()
        End If

    End Sub


End Class
