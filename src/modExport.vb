''' <summary>
''' Export lines and column headers built from a field sequence, and the list-view helpers of the
''' options dialog. Separators are stored as typed, with the words textTab and textSpace for a tab
''' and a space.
''' </summary>
Public Module modExport
    Public Const textTab As String = "<TAB>"
    Public Const textSpace As String = "<SPACE>"

    ''' <summary>
    ''' The caption key of a field: the column header of the list page that shows it. Every page
    ''' tags a field's column alike, from 10 for SN to 21 for AN.
    ''' </summary>
    Public Function fieldCaptionKey(ByVal page As FormID, ByVal key As String) As String
        Return page & "." & (Array.IndexOf({"SN", "DATE", "TIME", "EID", "VID", "AT", "TT", "JDW", "JDB", "JDBT", "JDT", "AN"}, key.ToUpperInvariant) + 10)
    End Function

    ''' <summary>The list page of the fields: only the recorded data have a date, only the link list besides has tag numbers.</summary>
    Private Function listPage(ByVal fields As IEnumerable(Of String)) As FormID
        If fields.Contains("DATE", StringComparer.OrdinalIgnoreCase) Then Return FormID.FID_MEMORY
        If fields.Contains("EID", StringComparer.OrdinalIgnoreCase) Then Return FormID.FID_LINKLIST
        Return FormID.FID_ALERTLIST
    End Function

    Private Function realSeparator(ByVal separator As String) As String
        Return separator.Replace(textTab, vbTab).Replace(textSpace, " ")
    End Function

    ''' <summary>The shown fields' values in sequence order, joined by the separator.</summary>
    Private Function buildLine(ByVal sequence As CItemSequence, ByVal values As Dictionary(Of String, String), ByVal separator As String) As String
        Return String.Join(realSeparator(separator), sequence.getShownItemKeys.Select(Function(k) If(values.ContainsKey(k), values(k), "")))
    End Function

    Public Function buildExportLine_alertList(ByVal sequence As String, ByVal strSn As String, ByVal strAn As String, ByVal strAt As String, ByVal separator As String) As String
        Return buildLine(New CItemSequenceAlertListExport(sequence), New Dictionary(Of String, String) From {{"SN", strSn}, {"AN", strAn}, {"AT", strAt}}, separator)
    End Function

    Public Function buildExportLine_linkList(ByVal sequence As String, ByVal strSn As String, ByVal strEid As String, ByVal strVid As String, ByVal strAn As String, ByVal separator As String) As String
        Return buildLine(New CItemSequenceLinkListExport(sequence), New Dictionary(Of String, String) From {{"SN", strSn}, {"EID", strEid}, {"VID", strVid}, {"AN", strAn}}, separator)
    End Function

    Public Function buildExportLine_memory(ByVal sequence As String, ByVal strSn As String, ByVal strDate As String, ByVal strTime As String, ByVal strEid As String, ByVal strVid As String, ByVal strAt As String, ByVal strTagType As String, ByVal separator As String) As String
        Return buildExportLine_memory(sequence, strSn, strDate, strTime, strEid, strVid, strAt, strTagType, "", "", "", "", separator)
    End Function

    Public Function buildExportLine_memory(ByVal sequence As String, ByVal strSn As String, ByVal strDate As String, ByVal strTime As String, ByVal strEid As String, ByVal strVid As String, ByVal strAt As String, ByVal strTagType As String, ByVal strJdWeight As String, ByVal strJdBarcode As String, ByVal strJdBarcodeType As String, ByVal strJdTemperature As String, ByVal separator As String) As String
        Return buildLine(New CItemSequenceMemoryExport(sequence), New Dictionary(Of String, String) From {
            {"SN", strSn}, {"DATE", strDate}, {"TIME", strTime}, {"EID", strEid}, {"VID", strVid}, {"AT", strAt}, {"TT", strTagType},
            {"JDW", strJdWeight}, {"JDB", strJdBarcode}, {"JDBT", strJdBarcodeType}, {"JDT", strJdTemperature}}, separator)
    End Function

    Private Function buildHeaders(ByVal sequence As CItemSequence, ByVal separator As String) As String
        Dim page As FormID = listPage(sequence.getAllItemKeys)
        Return String.Join(realSeparator(separator), sequence.getShownItemKeys.Select(Function(k) getCaption(fieldCaptionKey(page, k))))
    End Function

    Public Function buildColumnHeadersAlertList(ByVal sequence As String, ByVal separator As String) As String
        Return buildHeaders(New CItemSequenceAlertListExport(sequence), separator)
    End Function

    Public Function buildColumnHeadersLinkList(ByVal sequence As String, ByVal separator As String) As String
        Return buildHeaders(New CItemSequenceLinkListExport(sequence), separator)
    End Function

    Public Function buildColumnHeadersMemory(ByVal sequence As String, ByVal separator As String) As String
        Return buildHeaders(New CItemSequenceMemoryExport(sequence), separator)
    End Function

#Region "List views"
    ''' <summary>
    ''' One checked item a field, in the sequence's order: Name the field key, Tag its caption key.
    ''' Only the given fields are listed.
    ''' </summary>
    Public Sub fillListViewWithExportFields(ByVal listView As ListView, ByVal sequence As String, ByVal fields As String())
        Dim wanted As String() = fields.Select(Function(f) f.ToUpperInvariant).ToArray
        Dim ordered As New List(Of String)
        For Each key As String In If(sequence, "").Split(","c).Select(Function(k) k.Trim)
            If wanted.Contains(key.ToUpperInvariant) AndAlso Not ordered.Any(Function(k) k.ToUpperInvariant = key.ToUpperInvariant) Then ordered.Add(key)
        Next
        ordered.AddRange(fields.Where(Function(f) Not ordered.Any(Function(k) k.ToUpperInvariant = f.ToUpperInvariant)))
        Dim page As FormID = listPage(fields)
        With listView
            .BeginUpdate()
            .Items.Clear()
            For Each key As String In ordered
                Dim upper As String = key.ToUpperInvariant
                .Items.Add(New ListViewItem(getCaption(fieldCaptionKey(page, upper))) With {.Name = upper, .Tag = fieldCaptionKey(page, upper), .Checked = (key = upper)})
            Next
            .EndUpdate()
        End With
    End Sub

    Public Function getStrSequenceFromListView(ByVal listView As ListView) As String
        Return String.Join(",", listView.Items.Cast(Of ListViewItem).Select(Function(i) If(i.Checked, i.Name, i.Name.ToLowerInvariant)))
    End Function

    ''' <summary>Shows the current caption of each field.</summary>
    Public Sub updateListViewWithExportFields(ByVal listView As ListView)
        For Each item As ListViewItem In listView.Items
            item.Text = getCaption(CStr(item.Tag))
        Next
    End Sub

    ''' <summary>Moves the selected item one place up or down.</summary>
    Public Sub listViewMoveItem(ByVal listView As ListView, ByVal up As Boolean)
        If listView.SelectedItems.Count = 0 Then Return
        Dim item As ListViewItem = listView.SelectedItems(0)
        Dim i As Integer = item.Index + If(up, -1, 1)
        If i < 0 OrElse i >= listView.Items.Count Then Return
        listView.Items.Remove(item)
        listView.Items.Insert(i, item)
        item.Selected = True
    End Sub

    ''' <summary>Orders the columns by the keys; a hidden field's column is renamed to its lower-case key and gets no width.</summary>
    Public Sub lv_reorderColumns(ByVal listView As ListView, ByVal keys As String())
        For i As Integer = 0 To keys.Length - 1
            Dim key As String = keys(i)
            Dim column As ColumnHeader = listView.Columns.Cast(Of ColumnHeader).FirstOrDefault(Function(c) String.Equals(c.Name, key, StringComparison.OrdinalIgnoreCase))
            If column Is Nothing Then Continue For
            column.Name = key
            column.DisplayIndex = Math.Min(i, listView.Columns.Count - 1)
            If key <> key.ToUpperInvariant Then column.Width = 0
        Next
    End Sub

    ''' <summary>Fits every shown column to its content.</summary>
    Public Sub listViewAutoResizeColumns(ByVal listView As ListView)
        For Each column As ColumnHeader In listView.Columns
            If column.Name = column.Name.ToUpperInvariant Then column.AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Next
    End Sub

    ''' <summary>The column shown last takes the width that is left.</summary>
    Public Sub listViewAutoResizeLastColumn(ByVal listView As ListView)
        Dim shown = listView.Columns.Cast(Of ColumnHeader).Where(Function(c) c.Width > 0).OrderBy(Function(c) c.DisplayIndex).ToList
        If shown.Count = 0 Then Return
        Dim rest As Integer = listView.ClientSize.Width - shown.Take(shown.Count - 1).Sum(Function(c) c.Width)
        If rest > shown.Last.Width Then shown.Last.Width = rest
    End Sub

    ''' <summary>The separators to choose from, the current one shown; another may be typed.</summary>
    Public Sub fillComboBoxWithFieldSeparators(ByVal comboBox As ComboBox, ByVal separator As String)
        With comboBox
            .Items.Clear()
            .Items.AddRange({",", ";", textTab, textSpace, "|"})
            .Text = separator
        End With
    End Sub
#End Region
End Module
