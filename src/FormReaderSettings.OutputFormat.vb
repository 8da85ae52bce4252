' Moves the reader's output-format settings between stored parameters and this form's controls,
' builds a preview of a reader output line, and handles the firmware-update and a few
' dependent-control events. The "CustomFormat" parameter is one integer, written as a decimal
' string, whose bit fields each match a control: customFormatValuesToControls unpacks it and
' customFormatControlsToValues packs it again with the same masks. outputFormatValuesToControls
' loads the custom format and "Iso24631Start" with bUpdating raised, and
' outputFormatControlsToValues saves both back. The change handlers mostly call
' showOutputFormatExampleString, which is expected to show getOutputFormatExampleString.
' Firmware-update menu items open FormFirmwareUpdate for one target and broadcast a config change
' if an update was started.
Partial Public Class FormReaderSettings
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Unpacks the CustomFormat bit fields into the controls. An empty Value leaves every bit
    ''' clear, so the controls show unformatted i-code, no tag type, no country code, decimal
    ''' numbers, no initial character and no delimiter. A missing or unavailable parameter leaves
    ''' the controls untouched.
    ''' </summary>
    Private Sub customFormatValuesToControls()
        Dim myPar As CParameter
        Dim _format As New CFlags(0)
        Dim intICode As Integer
        Dim intFieldDelimiter As Integer


        myPar = myReaderSettings.FindParameterFromKey("CustomFormat")
        If myPar Is Nothing OrElse Not myPar.Available Then
            Exit Sub
        End If

        With myPar
            If .Value.Length > 0 Then
                _format.Value = CInt(.Value)
            End If
        End With


        ' Bit &H1 decides between the formatted and unformatted i-code radio buttons. Setting
        ' either one raises its CheckedChanged handler, which enables or disables the other
        ' custom-format controls.
        If _format.isBitMaskSet(&H1) Then
            rbCustomFormatICodeFormatted.Checked = True
        Else
            rbCustomFormatICodeUnformatted.Checked = True
        End If


        CheckBoxCustomFormatCommandPrompt.Checked = _
            _format.isBitMaskSet(&H800)

        ' Bits &H4 and &H8 form a two-bit tag-type field. The value &HC matches no case, so no
        ' tag-type radio button is changed for it.
        Select Case (_format.Value And &HC)
            Case 0 : rbCustomFormatTagTypeNone.Checked = True
            Case &H4 : rbCustomFormatTagTypeAllflex.Checked = True
            Case &H8 : rbCustomFormatTagTypeTiris.Checked = True
        End Select

        CheckBoxCustomFormatAnimalFlag.Checked = _
            _format.isBitMaskSet(&H1000)
        CheckBoxCustomFormatReservedField.Checked = _
            _format.isBitMaskSet(&H10)
        CheckBoxCustomFormatRetaggingCounter.Checked = _
            _format.isBitMaskSet(&H20)
        CheckBoxCustomFormatUserCode.Checked = _
            _format.isBitMaskSet(&H40)
        CheckBoxCustomFormatDataBlockFlag.Checked = _
            _format.isBitMaskSet(&H80)


        ' Bit &H100 turns the country code on and &H200 picks numeric over alphanumeric. &H200
        ' alone shows as none because &H100 is clear. This matches the writer, which stores
        ' numeric as &H300 and alphanumeric as &H100.
        If _format.isBitMaskSet(&H100) Then
            If _format.isBitMaskSet(&H200) Then
                rbCustomFormatCountryCodeNumeric.Checked = True
            Else
                rbCustomFormatCountryCodeAlfaNumeric.Checked = True
            End If
        Else
            rbCustomFormatCountryCodeNone.Checked = True
        End If


        If _format.isBitMaskSet(&H2) Then
            rbCustomFormatNumberFormatHex.Checked = True
        Else
            rbCustomFormatNumberFormatDecimal.Checked = True
        End If

        CheckBoxCustomFormatDate.Checked = _
            _format.isBitMaskSet(&H2000000)
        CheckBoxCustomFormatTime.Checked = _
            _format.isBitMaskSet(&H1000000)

        CheckBoxCustomFormatLeadingZeros.Checked = _
            _format.isBitMaskSet(&H400)

        ' The initial character sits in seven bits, 16 to 22. For example, a Value of &H2A4001
        ' masks to &H2A0000, and the shift gives 42 as the combo box value.
        intICode = (_format.Value And &H7F0000UL)
        intICode >>= 16
        fillComboBoxCustomFormatInitialCharacter(intICode)

        intFieldDelimiter = 0
        ' The field delimiter is a three-bit field, &HE000, whose combo box values are character
        ' codes: &H2000 is tab (9), &H4000 semicolon, &H6000 comma and &H8000 space. Every other
        ' pattern, including &HA000 to &HE000, maps to 0, which means no delimiter.
        Select Case (_format.Value And &HE000)
            Case &H2000 : intFieldDelimiter = 9
            Case &H4000 : intFieldDelimiter = AscW(";"c)
            Case &H6000 : intFieldDelimiter = AscW(","c)
            Case &H8000 : intFieldDelimiter = AscW(" "c)
        End Select
        fillComboBoxCustomFormatFieldDelimiter(intFieldDelimiter)
    End Sub
    Private Sub fillComboBoxCustomFormatInitialCharacter()
        fillComboBox_customFormatInitialCharacter(ComboBoxCustomFormatInitialCharacter)
    End Sub
    ''' <summary>
    ''' Refills the list first so the item exists before SelectedValue is set to a character code.
    ''' </summary>
    Private Sub fillComboBoxCustomFormatInitialCharacter(ByVal selectedValue As Integer)
        fillComboBoxCustomFormatInitialCharacter()
        ComboBoxCustomFormatInitialCharacter.SelectedValue = selectedValue
    End Sub

    Private Sub fillComboBoxCustomFieldDelimiter()
        fillComboBox_customFormatFieldDelimiter(ComboBoxCustomFormatFieldDelimiter)
    End Sub
    ''' <summary>
    ''' Same fill-then-select order as the initial-character combo box, with delimiter character
    ''' codes as values.
    ''' </summary>
    Private Sub fillComboBoxCustomFormatFieldDelimiter(ByVal selectedValue As Integer)
        fillComboBoxCustomFieldDelimiter()
        ComboBoxCustomFormatFieldDelimiter.SelectedValue = selectedValue
    End Sub

    Private Sub fillComboBoxIso24631StartCharacter()
        fillComboBox_iso24631StartCharacter(ComboBoxIso24631Start)
    End Sub
    ''' <summary>
    ''' Calls the shared fill routine directly instead of through the parameterless wrapper, then
    ''' selects the given start character code.
    ''' </summary>
    Private Sub fillComboBoxIso24631StartCharacter(ByVal selectedValue As Integer)
        fillComboBox_iso24631StartCharacter(ComboBoxIso24631Start)
        ComboBoxIso24631Start.SelectedValue = selectedValue
    End Sub

    ''' <summary>
    ''' Loads both output-format parameters into the controls. The custom-format part runs inside
    ''' the same bUpdating window as the start character.
    ''' </summary>
    Private Sub outputFormatValuesToControls()
        Dim myPar As CParameter
        Dim lIso24631Start As Integer

        bUpdating = True ' do not handle events during this call

        customFormatValuesToControls()


        ' The start character falls back to 2 when the parameter is missing, unavailable,
        ' unparsable (the empty Catch keeps 2) or outside 0 to 127. For example, "200" and "abc"
        ' both give 2, so the combo box always gets a 7-bit code.
        lIso24631Start = 2 ' default
        myPar = myReaderSettings.FindParameterFromKey("Iso24631Start")
        If Not myPar Is Nothing AndAlso myPar.Available Then
            Try
                lIso24631Start = CInt(myPar.Value)
            Catch ex As Exception
            End Try
            Select Case lIso24631Start
                Case 0 To 127
                    ' ok
                Case Else
                    lIso24631Start = 2
            End Select
        End If
        fillComboBoxIso24631StartCharacter(lIso24631Start)

        bUpdating = False
    End Sub
    ''' <summary>
    ''' Saves the controls back to the parameters, in the reverse direction from
    ''' outputFormatValuesToControls. The start character is stored as the decimal string of the
    ''' combo box's SelectedValue.
    ''' </summary>
    Private Sub outputFormatControlsToValues()
        Dim myPar As CParameter

        customFormatControlsToValues()

        myPar = myReaderSettings.FindParameterFromKey("Iso24631Start")
        If Not myPar Is Nothing AndAlso myPar.Available Then
            myPar.Value = CStr(ComboBoxIso24631Start.SelectedValue)
        End If
    End Sub
    ''' <summary>
    ''' Packs the custom-format controls into one integer. _format starts at zero, not at the stored
    ''' value, so any stored bit outside the fields handled here is written back as zero.
    ''' </summary>
    Private Sub customFormatControlsToValues()
        Dim myPar As CParameter
        Dim _format As New CFlags(0)
        Dim intICode As Integer

        myPar = myReaderSettings.FindParameterFromKey("CustomFormat")
        If myPar Is Nothing OrElse Not myPar.Available Then
            Exit Sub
        End If

        _format.setClrBitMask(&H1, rbCustomFormatICodeFormatted.Checked)

        _format.clrBitMask(&HE000)
        ' SelectedValue is a character code: 9, ";", "," or " " set their pattern in &HE000. Any
        ' other value, such as 0, leaves the field empty, which the reader above turns back into
        ' 0.
        Select Case ComboBoxCustomFormatFieldDelimiter.SelectedValue
            Case 9 : _format.setBitMask(&H2000)
            Case AscW(";"c) : _format.setBitMask(&H4000)
            Case AscW(","c) : _format.setBitMask(&H6000)
            Case AscW(" "c) : _format.setBitMask(&H8000)
        End Select

        _format.setClrBitMask(&H400, CheckBoxCustomFormatLeadingZeros.Checked)
        _format.setClrBitMask(&H2, rbCustomFormatNumberFormatHex.Checked)
        _format.setClrBitMask(&H800, CheckBoxCustomFormatCommandPrompt.Checked)


        ' Only the low seven bits of the selected code are kept before the value is shifted into
        ' bits 16 to 22. For example, 42 becomes &H2A0000. This mirrors the mask and shift in
        ' customFormatValuesToControls.
        intICode = (ComboBoxCustomFormatInitialCharacter.SelectedValue And &H7F)
        _format.clrBitMask(&H7F0000)
        _format.setBitMask(intICode << 16)

        _format.clrBitMask(&HC)
        ' Select Case True takes the first checked button. When neither tag-type option is
        ' checked, bits &HC stay zero, which the reader shows as none.
        Select Case True
            Case rbCustomFormatTagTypeAllflex.Checked : _format.setBitMask(&H4)
            Case rbCustomFormatTagTypeTiris.Checked : _format.setBitMask(&H8)
        End Select

        _format.setClrBitMask(&H1000, CheckBoxCustomFormatAnimalFlag.Checked)
        _format.setClrBitMask(&H10, CheckBoxCustomFormatReservedField.Checked)
        _format.setClrBitMask(&H20, CheckBoxCustomFormatRetaggingCounter.Checked)
        _format.setClrBitMask(&H40, CheckBoxCustomFormatUserCode.Checked)
        _format.setClrBitMask(&H80, CheckBoxCustomFormatDataBlockFlag.Checked)

        _format.clrBitMask(&H100 Or _
                          &H200)
        Select Case True
            ' Numeric sets both country-code bits and alphanumeric sets only &H100, the encoding
            ' customFormatValuesToControls expects.
            Case rbCustomFormatCountryCodeNumeric.Checked : _format.setBitMask(&H100 Or &H200)
            Case rbCustomFormatCountryCodeAlfaNumeric.Checked : _format.setBitMask(&H100)
        End Select

        _format.setClrBitMask(&H2000000, CheckBoxCustomFormatDate.Checked)
        _format.setClrBitMask(&H1000000, CheckBoxCustomFormatTime.Checked)

        ' Stored as a decimal string because customFormatValuesToControls reads it back with CInt.
        myPar.Value = CStr(_format.Value)
    End Sub
    ''' <summary>
    ''' Picks a fixed preview for the value of the "OutputFormat" control. Only the custom format is
    ''' built from controls, the ISO start character changes only the prefix, and some text formats
    ''' add the temperature suffix. Code 5 and any unlisted code return an empty string.
    ''' </summary>
    Private Function getOutputFormatExampleString() As String
        Dim _result As String = ""
        Dim temperatureString As String = ""

        ' The temperature suffix is added only when ThermoChipEnable is 1. Output format 1 gives a
        ' bare number, 2 adds the unit sign, and 3 shows both units whatever the unit setting. A
        ' unit value of 2 picks the Fahrenheit variant in formats 1 and 2.
        If getControlValueFromKey("ThermoChipEnable") = 1 Then
            Dim unit As Integer = getControlValueFromKey("ThermoChipUnit")
            Dim format As Integer = getControlValueFromKey("ThermoChipOutputFormat")
            Select Case format
                Case 1
                    temperatureString = IIf(unit = 2, ",98.5", ",37.0")
                Case 2
                    temperatureString = IIf(unit = 2, ",98.5°F", ",37.0°C")
                Case 3
                    temperatureString = ",37.0°C/98.5°F"
            End Select
        End If

        Select Case getControlValueFromKey("OutputFormat")
            Case 1 ' HEX1
                _result = "(HEX) 02 F0 01 23 11 ""0949000010010224"" 10 03 30 35 00 10 E9 03"
            Case 2
                _result = "(HEX) 02 F0 01 23 0E 70 BE 98 00 40 ED 00 80 24 5C 00 00 00 10 02 05 00 10 81 03"
            Case 3 ' HEX3
                _result = "(HEX) 02 F0 01 23 09 09 49 00 00 10 10 01 10 02 24 10 02 05 00 10 62 03"
            Case 9 ' custom format
                _result = buildCustomFormatExampleString()
            Case 4 ' ISO 24631
                _result = buildIso24631ExampleString(temperatureString)
            Case 8 ' TEXT_TIRIS
                _result = "(ASCII) 949 000010010224" & temperatureString & "<0D><0A>"
            Case 6 ' HEX_DEC
                _result = "(HEX) 02 F0 01 23 11 70 7D 63 06 08 B4 3D 40 C0 24 B9 10 02 04 08 10 10 80 10 02 05 00 10 EC 03"
            Case 7 ' TEXT
                _result = "(ASCII)949000010010224" & temperatureString & "<0D><0A>"
            Case 23
                _result = "(ASCII)0949000010010224" & temperatureString & "<0D><0A>"
            Case 33
                _result = "(ASCII) 0010010224" & temperatureString & "<0D><0A>"
            Case 5 ' HEX_V2
        End Select
        Return _result
    End Function

    ''' <summary>
    ''' Builds the ISO 24631 preview from the start character. Codes 33 to 127 are shown as the
    ''' character itself, and anything else as two hex digits in angle brackets. For example, the
    ''' default 2 gives "&lt;02&gt;" and a space (32) gives "&lt;20&gt;".
    ''' </summary>
    Private Function buildIso24631ExampleString(ByVal strTemperature As String) As String
        Dim strPrefix As String
        Dim lChar As Integer = CInt(ComboBoxIso24631Start.SelectedValue)

        Select Case lChar
            Case 33 To 127
                strPrefix = Chr(lChar)
            Case Else
                strPrefix = String.Format("<{0:X2}>", lChar)
        End Select

        Return "(ASCII)" & strPrefix & "1000000949000010010224" & strTemperature & "<0D><0A>"

    End Function
    ''' <summary>
    ''' Builds the custom-format preview from the control states, not from the stored parameter, so
    ''' it follows unsaved edits. The fields are appended in a fixed order: prompt, initial
    ''' character, tag type, animal flag, reserved field, retagging counter, user code, data block
    ''' flag, country code, number, date, time.
    ''' </summary>
    Private Function buildCustomFormatExampleString() As String
        Dim _result As String

        Dim sb As New System.Text.StringBuilder
        If CheckBoxCustomFormatCommandPrompt.Checked Then
            sb.Append(">")
        End If

        ' In unformatted mode, only the prompt and a fixed number are shown. This matches
        ' enableCustomFormatControls, which disables the other options but not the prompt
        ' checkbox.
        If rbCustomFormatICodeUnformatted.Checked Then
            sb.Append("8000ED400098BE70")
            'this is an unformatted i-code number
            'i-code prefix set to 80 ....
            _result = sb.ToString

        Else ' if not unformatted then icode is formatted correctly
            Dim intIsoChar As Integer

            intIsoChar = CInt(ComboBoxCustomFormatInitialCharacter.SelectedValue)

            ' A selected value of 0 means no initial character, so nothing is appended for it.
            If intIsoChar <> 0 Then
                sb.Append(Chr(intIsoChar))
            End If

            ' Both tag types show the same "T" marker. When no tag type is chosen, nothing is
            ' appended.
            Select Case True
                Case rbCustomFormatTagTypeAllflex.Checked : sb.Append(getCustomFormatFieldDelimiter("T"))
                Case rbCustomFormatTagTypeTiris.Checked : sb.Append(getCustomFormatFieldDelimiter("T"))
            End Select

            ' Each field label is followed by the chosen delimiter through
            ' getCustomFormatFieldDelimiter. For example, the animal flag with a semicolon
            ' delimiter adds "A;".
            If CheckBoxCustomFormatAnimalFlag.Checked Then
                sb.Append(getCustomFormatFieldDelimiter("A"))
            End If
            If CheckBoxCustomFormatReservedField.Checked Then
                sb.Append(getCustomFormatFieldDelimiter("RR"))
            End If
            If CheckBoxCustomFormatRetaggingCounter.Checked Then
                sb.Append(getCustomFormatFieldDelimiter("C"))
            End If
            If CheckBoxCustomFormatUserCode.Checked Then
                sb.Append(getCustomFormatFieldDelimiter("UU"))
            End If
            If CheckBoxCustomFormatDataBlockFlag.Checked Then
                sb.Append(getCustomFormatFieldDelimiter("D"))
            End If

            Select Case True
                Case rbCustomFormatCountryCodeAlfaNumeric.Checked : sb.Append(getCustomFormatFieldDelimiter("CAN"))
                Case rbCustomFormatCountryCodeNumeric.Checked : sb.Append(getCustomFormatFieldDelimiter("124"))
            End Select

            ' The number format and the leading-zeros checkbox pick one of four fixed sample
            ' numbers. The decimal and hex samples differ only in zero padding.
            If rbCustomFormatNumberFormatHex.Checked Then
                If CheckBoxCustomFormatLeadingZeros.Checked Then
                    sb.Append("000000000098BE70")
                Else
                    sb.Append("98BE70")
                End If
            Else
                If CheckBoxCustomFormatLeadingZeros.Checked Then
                    sb.Append("000010010224")
                Else
                    sb.Append("10010224")
                End If
            End If

            ' Date and time get a delimiter in front of them, not after. Both use the current
            ' clock, so the preview changes each time it is rebuilt.
            If CheckBoxCustomFormatDate.Checked Then
                sb.Append(getCustomFormatFieldDelimiter(""))
                sb.Append(Now.ToString("dd.MM.yy"))
            End If
            If CheckBoxCustomFormatTime.Checked Then
                sb.Append(getCustomFormatFieldDelimiter(""))
                sb.Append(Now.ToString("HH:mm:ss"))
            End If

            _result = sb.ToString
        End If
        Return _result
    End Function
    ''' <summary>
    ''' Returns prefix followed by the delimiter. Space, comma and semicolon are appended literally,
    ''' and tab is shown as "_". Any other code, including 0, returns prefix unchanged. For example,
    ''' "RR" with a comma gives "RR,".
    ''' </summary>
    Private Function getCustomFormatFieldDelimiter(Optional ByVal prefix As String = "") As String
        Dim iDelimiter As Integer = CInt(ComboBoxCustomFormatFieldDelimiter.SelectedValue)

        Select Case Chr(iDelimiter)
            Case " "c, ","c, ";"c
                prefix = prefix & Chr(iDelimiter)
            Case ControlChars.Tab : prefix = prefix & "_" ' Tab mark is escaped by underscore
        End Select

        Return prefix
    End Function
    ''' <summary>
    ''' Turns the formatted-only options on or off together. The command prompt checkbox is left
    ''' out, since the prompt also applies to unformatted output.
    ''' </summary>
    Private Sub enableCustomFormatControls(ByVal enable As Boolean)
        GroupBoxCustomFormatInitialCharacter.Enabled = enable
        GroupBoxCustomFormatTagType.Enabled = enable
        CheckBoxCustomFormatAnimalFlag.Enabled = enable
        CheckBoxCustomFormatReservedField.Enabled = enable
        CheckBoxCustomFormatRetaggingCounter.Enabled = enable
        CheckBoxCustomFormatUserCode.Enabled = enable
        CheckBoxCustomFormatDataBlockFlag.Enabled = enable
        GroupBoxCustomFormatCountryCodeFormat.Enabled = enable
        CheckBoxCustomFormatDate.Enabled = enable
        CheckBoxCustomFormatTime.Enabled = enable
        GroupBoxCustomFormatNumberFormat.Enabled = enable
        GroupBoxCustomFormatFieldDelimiter.Enabled = enable
    End Sub

    ''' <summary>
    ''' A new output format refreshes the output-format settings through showOutputFormatSettings.
    ''' </summary>
    Private Sub controlOutputFormat_ValueChanged(ByVal sender As ucParComboBox2) Handles controlOutputFormat.ValueChanged
        showOutputFormatSettings()
    End Sub

    ''' <summary>
    ''' Both i-code radio handlers pass rbCustomFormatICodeFormatted.Checked, so either event leaves
    ''' the controls in the same state. Switching raises both events, and the preview is rebuilt
    ''' twice.
    ''' </summary>
    Private Sub rbCustomFormatICodeFormatted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatICodeFormatted.CheckedChanged
        enableCustomFormatControls(rbCustomFormatICodeFormatted.Checked)
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatICodeUnformatted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatICodeUnformatted.CheckedChanged
        enableCustomFormatControls(rbCustomFormatICodeFormatted.Checked)
        showOutputFormatExampleString()
    End Sub

    ''' <summary>
    ''' This handler and the similar ones below only rebuild the preview. They do not check
    ''' bUpdating themselves, so loading values through outputFormatValuesToControls also reaches
    ''' showOutputFormatExampleString.
    ''' </summary>
    Private Sub CheckBoxCustomFormatCommandPrompt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatCommandPrompt.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub ComboBoxCustomFormatInitialCharacter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCustomFormatInitialCharacter.SelectedIndexChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatTagTypeNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatTagTypeNone.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatTagTypeAllflex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatTagTypeAllflex.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatTagTypeTiris_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatTagTypeTiris.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatAnimalFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatAnimalFlag.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatReservedField_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatReservedField.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatRetaggingCounter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatRetaggingCounter.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatUserCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatUserCode.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatDataBlockFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatDataBlockFlag.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatCountryCodeNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatCountryCodeNone.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatCountryCodeNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatCountryCodeNumeric.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatCountryCodeAlfaNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatCountryCodeAlfaNumeric.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatDate.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatTime.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatNumberFormatDecimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatNumberFormatDecimal.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub rbCustomFormatNumberFormatHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustomFormatNumberFormatHex.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub CheckBoxCustomFormatLeadingZeros_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCustomFormatLeadingZeros.CheckedChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub ComboBoxCustomFormatFieldDelimiter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCustomFormatFieldDelimiter.SelectedIndexChanged
        showOutputFormatExampleString()
    End Sub

    ''' <summary>
    ''' The printer example line is refreshed only when the printer-format tab becomes the selected
    ''' tab.
    ''' </summary>
    Private Sub TabControlReaderSettings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlReaderSettings.SelectedIndexChanged
        If TabControlReaderSettings.SelectedTab Is TabPageReaderSettingsPrinterFormat Then
            printerShowExampleLine()
        End If
    End Sub

    ''' <summary>
    ''' Opens the update menu from the centre of the firmware button, dropping above and to the
    ''' right.
    ''' </summary>
    Private Sub showContextMenuUpdate()
        With ButtonFirmwareUpdate
            ContextMenuUpdate.Show(ButtonFirmwareUpdate, New Point(.Width / 2, .Height / 2), ToolStripDropDownDirection.AboveRight)
        End With
    End Sub

    ''' <summary>
    ''' A Shift-click calls showMyDevice instead of opening the update menu.
    ''' </summary>
    Private Sub ButtonFirmwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirmwareUpdate.Click

        If My.Computer.Keyboard.ShiftKeyDown Then
            showMyDevice()
            Exit Sub
        End If

        showContextMenuUpdate()
    End Sub

    ''' <summary>
    ''' These three wrappers let each menu item pass its own update target to updateFirmware.
    ''' </summary>
    Private Sub updateFirmware_reader()
        updateFirmware(CDleMachine.UpdateTargetConstants.READER)
    End Sub
    Private Sub updateFirmware_bluetooth()
        updateFirmware(CDleMachine.UpdateTargetConstants.BLUETOOTH)
    End Sub
    Private Sub updateFirmware_wlan()
        updateFirmware(CDleMachine.UpdateTargetConstants.WLAN)
    End Sub

    ''' <summary>
    ''' Opens the update dialog for one target with this form as owner. UpdateWasStarted is read as
    ''' soon as openDialog returns.
    ''' </summary>
    Private Sub updateFirmware(ByVal target As CDleMachine.UpdateTargetConstants)
        Dim _form As New FormFirmwareUpdate()

        With _form
            .ShowInTaskbar = False
            .UpdateTarget = target
        End With

        openDialog(_form, Me)

        If _form.UpdateWasStarted Then

            ' send a broadcast message to enable the user to update the readerinfo tab...
            myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED)

        End If
    End Sub

    Private Sub menuItemUpdateReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemUpdateReader.Click
        updateFirmware_reader()
    End Sub

    Private Sub menuItemUpdateBluetooth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemUpdateBluetooth.Click
        updateFirmware_bluetooth()
    End Sub

    Private Sub menuItemUpdateWlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemUpdateWlan.Click
        updateFirmware_wlan()
    End Sub

    ''' <summary>
    ''' Shows the barcode dialog modally, then disposes it, because a form shown with ShowDialog is
    ''' not disposed when it closes.
    ''' </summary>
    Private Sub customBarcodeConfiguration()
        Dim f As New FormBarcodeCustomConfig
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog opens only on a Ctrl+Shift click. A plain click does nothing.
    ''' </summary>
    Private Sub LabelBarcodeCustomConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelBarcodeCustomConfig.Click

        If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
            customBarcodeConfiguration()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' The HID suffix control is enabled only while the Bluetooth profile value is 2. The Nothing
    ''' check skips the update when that control field is not set.
    ''' </summary>
    Private Sub controlBluetoothProfile_ValueChanged(ByVal sender As ucParComboBox2) Handles controlBluetoothProfile.ValueChanged
        If controlBtHidSuffix IsNot Nothing Then
            controlBtHidSuffix.Enabled = (getControlValueFromKey("BluetoothProfile") = 2)
        End If
    End Sub

    ''' <summary>
    ''' Unit and output-format controls are enabled only while ThermoChipEnable is 1. The preview is
    ''' rebuilt because the temperature suffix in getOutputFormatExampleString depends on these
    ''' values.
    ''' </summary>
    Private Sub controlThermoChipEnable_ValueChanged(ByVal sender As ucParComboBox2) Handles controlThermoChipEnable.ValueChanged
        If controlThermoChipUnit IsNot Nothing Then
            controlThermoChipUnit.Enabled = (getControlValueFromKey("ThermoChipEnable") = 1)
        End If
        If controlThermoChipOutputFormat IsNot Nothing Then
            controlThermoChipOutputFormat.Enabled = (getControlValueFromKey("ThermoChipEnable") = 1)
        End If
        showOutputFormatExampleString()
    End Sub

    ''' <summary>
    ''' The temperature output format and the unit both change the suffix, so their handlers rebuild
    ''' the preview.
    ''' </summary>
    Private Sub controlThermoChipOutputFormat_ValueChanged(ByVal sender As ucParComboBox2) Handles controlThermoChipOutputFormat.ValueChanged
        showOutputFormatExampleString()
    End Sub

    Private Sub controlThermoChipUnit_ValueChanged(ByVal sender As ucParComboBox2) Handles controlThermoChipUnit.ValueChanged
        showOutputFormatExampleString()
    End Sub
End Class
