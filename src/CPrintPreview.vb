''' <summary>
''' The example line the printer prints for one tag, as the PrinterFormatFlags bits and the start
''' and separator characters describe it.
''' </summary>
Public Class CPrintPreview
    Public Function strPreview() As String
        Dim flags As New CFlags(myReaderSettings.getParameterValueFromKey("PrinterFormatFlags"))
        Dim fields As New List(Of String)
        If flags.isBitMaskSet(1) Then fields.Add("1")
        If flags.isBitMaskSet(16) Then fields.Add("FDX")
        If flags.isBitMaskSet(8) Then fields.Add("A")
        If flags.isBitMaskSet(4) Then fields.Add(If(flags.isBitMaskSet(65536), "DE", "276"))
        fields.Add(If(flags.isBitMaskSet(2), "3E8000BC614E", "000012345678"))
        If flags.isBitMaskSet(64) Then fields.Add("30.03.17")
        If flags.isBitMaskSet(32) Then fields.Add("12:30:59")

        Dim separator As String = ""
        If flags.isBitMaskSet(1024) Then
            separator = charOf("PrinterSeparatorCharacter")
        ElseIf flags.isBitMaskSet(128) Then
            separator = " "
        End If
        Dim line As String = String.Join(separator, fields)
        If flags.isBitMaskSet(256) Then line = "  " & line
        If flags.isBitMaskSet(2048) Then line = charOf("PrinterLineStartCharacter") & line
        Return line
    End Function

    Private Shared Function charOf(ByVal key As String) As String
        Dim code As Integer = myReaderSettings.getParameterIntValueFromKey(key)
        Return If(code > 0, Chr(code), "")
    End Function
End Class

''' <summary>What the reader-settings page needs besides the parameters: printer widths and combo lists.</summary>
Public Module modReaderSettings
    Public myReaderSettings As New CReaderSettings

    ''' <summary>Characters a line holds: 32 on the 58 mm printer, 48 on the 80 mm one, at normal size.</summary>
    Public Function getCharactersPerLine(ByVal printerType As Integer, ByVal fontSize As Integer) As Integer
        Dim chars As Integer = If(printerType = 2, 48, 32)
        Select Case fontSize
            Case 0 : Return chars * 4 \ 3
            Case 2 : Return chars \ 2
        End Select
        Return chars
    End Function

    ''' <summary>The tear-off lines, each shown as it prints; the values are character codes.</summary>
    Public Function buildListItems_printerTearOff() As List(Of ListItem)
        Return (From code In {45, 61, 42, 95} Select New ListItem(New String(Chr(code), 16), code)).ToList
    End Function

    Public Sub initComboBoxWithListFromParameter(ByVal comboBox As ComboBox, ByVal key As String)
        Dim p As CParameter = myReaderSettings.FindParameterFromKey(key)
        If p IsNot Nothing Then updateComboBoxDataSource(comboBox, p.update_listItems)
    End Sub

    ''' <summary>A character code as the list shows it: printable ones as themselves, the rest in hex.</summary>
    Private Function charItem(ByVal code As Integer) As ListItem
        Return New ListItem(If(code > 32 AndAlso code < 127, Chr(code), String.Format("<{0:X2}>", code)), code)
    End Function

    Public Sub fillComboBox_customFormatInitialCharacter(ByVal comboBox As ComboBox)
        Dim items As New List(Of ListItem) From {New ListItem("-", 0)}
        items.AddRange(Enumerable.Range(1, 127).Select(AddressOf charItem))
        updateComboBoxDataSource(comboBox, items)
    End Sub

    Public Sub fillComboBox_customFormatFieldDelimiter(ByVal comboBox As ComboBox)
        updateComboBoxDataSource(comboBox, New List(Of ListItem) From {New ListItem("-", 0), New ListItem("Tab", 9), New ListItem(";", 59), New ListItem(",", 44), New ListItem("Space", 32)})
    End Sub

    Public Sub fillComboBox_iso24631StartCharacter(ByVal comboBox As ComboBox)
        updateComboBoxDataSource(comboBox, Enumerable.Range(0, 128).Select(AddressOf charItem).ToList)
    End Sub

    Public Function getFileFilter_reader_settings() As String
        Return _SID(SID.FILE_FILTER_reader_settings) & " (*.alSettings)|*.alSettings"
    End Function

    Public Sub setShowAllReaderSettings(ByVal showAll As Boolean)
        myReaderSettings.ShowAllParametersInSettings = showAll
    End Sub

    ''' <summary>Offers the quick-menu functions in the entry's list.</summary>
    Public Sub initQuickMenuComboText(ByVal uc As ucComboText)
        Dim p As CParameter = myReaderSettings.FindParameterFromKey("QMenu0")
        updateComboBoxDataSource(uc.ComboBox1, p.update_listItems)
    End Sub
End Module
