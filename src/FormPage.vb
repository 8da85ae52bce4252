''' <summary>
''' A page of the main window, bound to its menu id: CMD_ACTIVATE with that id brings it to the
''' front, and it announces itself with MSG_FORM_ACTIVATED. Its controls' captions are keyed by its
''' form id.
''' </summary>
Public Class FormPage
    Inherits Form

    Protected ReadOnly m_id As Integer
    Private WithEvents broadcaster As CBroadCaster = myBroadCaster
    Private m_activated As Boolean
    Private m_listView As ListView
    Private m_listId As Integer
    Private m_displaySequence As Func(Of CItemSequence)
    Private Const COLUMN_WIDTH As Integer = 120
    Friend ReadOnly LabelTitle As New Label With {.Dock = DockStyle.Top, .Height = 40, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 14), .Tag = 1}

    Public Sub New(ByVal menuId As Integer, ByVal formId As FormID, ByVal title As String)
        m_id = menuId
        Tag = formId
        LabelTitle.Text = title
        Controls.Add(LabelTitle)
    End Sub

    Private Sub broadcaster_BroadcastReceived(ByVal messageId As CBroadCaster.BroadcastMessageId, ByVal iParameter As Integer) Handles broadcaster.BroadcastReceived
        handleBroadcast(messageId, iParameter)
    End Sub

    Protected Overridable Sub handleBroadcast(ByVal messageId As CBroadCaster.BroadcastMessageId, ByVal iParameter As Integer)
        If messageId = CBroadCaster.BroadcastMessageId.CMD_ACTIVATE AndAlso iParameter = m_id Then
            ' Mono brings an MDI child to the front only with its z-order, and raises Activated
            ' for it only sometimes: the page then announces itself.
            m_activated = False
            BringToFront()
            Activate()
            If Not m_activated Then OnActivated(EventArgs.Empty)
        End If
        If m_listView Is Nothing Then Return
        Select Case messageId
            Case CBroadCaster.BroadcastMessageId.MSG_LISTVIEW_COLUMN_ORDER_CHANGED
                If iParameter = m_listId Then showColumns()
            Case CBroadCaster.BroadcastMessageId.MSG_AUTOSIZELISTVIEWCOLUMNS_CHANGED
                If mySettings.AutoSizeListViewColumns Then listViewAutoResizeColumns(m_listView)
        End Select
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        m_activated = True
        MyBase.OnActivated(e)
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_FORM_ACTIVATED, m_id)
    End Sub

    Public Overridable Sub registerCaptions()
        registerCaptions_form(Me, Nothing, CStr(Tag))
    End Sub

    Public Overridable Sub setCaptions()
        setCaptions_form(Me, Nothing)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        broadcaster = Nothing
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' A list view filling the page, with the given columns, which show the shown fields of the
    ''' display sequence in its order: now, and whenever MSG_LISTVIEW_COLUMN_ORDER_CHANGED names the
    ''' list by the id the options dialog gives it. With auto-size on, they fit their content and
    ''' header when MSG_AUTOSIZELISTVIEWCOLUMNS_CHANGED arrives.
    ''' </summary>
    Protected Function addListView(ByVal listId As Integer, ByVal displaySequence As Func(Of CItemSequence), ByVal ParamArray columns As ColumnHeader()) As ListView
        Dim lv As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}
        lv.Columns.AddRange(columns)
        Controls.Add(lv)
        lv.BringToFront()
        m_listView = lv
        m_listId = listId
        m_displaySequence = displaySequence
        showColumns()
        Return lv
    End Function

    ''' <summary>A column of no field of the sequence is hidden as a hidden field is; a field shown again gets a width.</summary>
    Private Sub showColumns()
        Dim keys As String() = m_displaySequence().getAllItemKeys
        For Each c As ColumnHeader In m_listView.Columns
            If Not keys.Contains(c.Name, StringComparer.OrdinalIgnoreCase) Then
                c.Name = c.Name.ToLowerInvariant
                c.Width = 0
            ElseIf c.Width = 0 Then
                c.Width = COLUMN_WIDTH
            End If
        Next
        lv_reorderColumns(m_listView, keys)
    End Sub

    ''' <summary>A column named after its field key, its caption keyed by its tag.</summary>
    Protected Shared Function column(ByVal key As String, ByVal tag As Integer, ByVal text As String) As ColumnHeader
        Return New ColumnHeader With {.Name = key, .Tag = tag, .Text = text, .Width = COLUMN_WIDTH}
    End Function
End Class

''' <summary>The alert list page.</summary>
Public Class FormAlertList
    Inherits FormPage
    Friend ReadOnly ColumnHeaderAlertNumber As ColumnHeader = column("AN", 21, "Alert")
    Friend ReadOnly ColumnHeaderAlertText As ColumnHeader = column("AT", 15, "Alert text")
    Friend ReadOnly ListViewAlertList As ListView

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_ALERTLIST, "Alert list")
        ' 4, 3 and 2 name the alert list, the link list and the recorded data in the options dialog's broadcasts.
        ListViewAlertList = addListView(4, Function() New CItemSequenceAlertListDisplay(mySettings.DisplayItemSequenceAlertList), column("SN", 10, "No."), ColumnHeaderAlertNumber, ColumnHeaderAlertText)
    End Sub
End Class

''' <summary>The link list page: tag numbers and their visual ids.</summary>
Public Class FormLinkList
    Inherits FormPage
    Friend ReadOnly ColumnHeaderLinkListEID As ColumnHeader = column("EID", 13, "Tag number")
    Friend ReadOnly ColumnHeaderLinkListVID As ColumnHeader = column("VID", 14, "Visual ID")
    Friend ReadOnly ColumnHeaderLinkListAlert As ColumnHeader = column("AN", 21, "Alert")
    Friend ReadOnly ListViewLinkList As ListView

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_LINKLIST, "Link list")
        ListViewLinkList = addListView(3, Function() New CItemSequenceLinkListDisplay(mySettings.DisplayItemSequenceLinkList), column("SN", 10, "No."), ColumnHeaderLinkListEID, ColumnHeaderLinkListVID, ColumnHeaderLinkListAlert)
    End Sub
End Class

''' <summary>The recorded-data page.</summary>
Public Class FormMemory
    Inherits FormPage
    Friend ReadOnly ColumnHeaderDate As ColumnHeader = column("DATE", 11, "Date")
    Friend ReadOnly ColumnHeaderTime As ColumnHeader = column("TIME", 12, "Time")
    Friend ReadOnly ColumnHeaderEID As ColumnHeader = column("EID", 13, "Tag number")
    Friend ReadOnly ColumnHeaderVID As ColumnHeader = column("VID", 14, "Visual ID")
    Friend ReadOnly ColumnHeaderAlert As ColumnHeader = column("AT", 15, "Alert")
    Friend ReadOnly ColumnHeaderTagType As ColumnHeader = column("TT", 16, "Tag type")
    Friend ReadOnly ColumnHeaderJdWeight As ColumnHeader = column("JDW", 17, "Weight")
    Friend ReadOnly ColumnHeaderJdBarcode As ColumnHeader = column("JDB", 18, "Barcode")
    Friend ReadOnly ColumnHeaderJdBarcodeType As ColumnHeader = column("JDBT", 19, "Barcode type")
    Friend ReadOnly ColumnHeaderJdTemperature As ColumnHeader = column("JDT", 20, "Temperature")
    Friend ReadOnly ListViewMemory As ListView

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_MEMORY, "Recorded data")
        ListViewMemory = addListView(2, Function() New CItemSequenceMemoryDisplay(mySettings.DisplayItemSequenceMemory), column("SN", 10, "No."), ColumnHeaderDate, ColumnHeaderTime, ColumnHeaderEID, ColumnHeaderVID, ColumnHeaderAlert, ColumnHeaderTagType,
                                     ColumnHeaderJdWeight, ColumnHeaderJdBarcode, ColumnHeaderJdBarcodeType, ColumnHeaderJdTemperature)
    End Sub
End Class
