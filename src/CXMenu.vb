''' <summary>A menu of the pages, the current one checked; the choice is sent as CMD_COMMAND.</summary>
Public Class CXMenu
    ''' <summary>Each page's menu id and the caption key of its side-menu button or start-page title.</summary>
    Private Shared Function pages() As List(Of KeyValuePair(Of MenuID, String))
        ' Pages are listed in the order they appear in the menu. The start page's caption key is
        ' its form id followed by ".1".
        Dim list As New List(Of KeyValuePair(Of MenuID, String)) From {
            New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_STARTPAGE, FormID.FID_STARTPAGE & ".1"),
            New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_MEMORY, "1.11"),
            New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_LINKLIST, "1.12"),
            New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_ALERTLIST, "1.13")}
        ' The tasks page is added only when the feature is enabled. It then sits between the alert
        ' list and the connection page.
        If myAppSettings.FeatureTasksEnabled Then list.Add(New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_TASKS, "1.15"))
        list.Add(New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_CONNECTION, "1.21"))
        list.Add(New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_READERSETTINGS, "1.22"))
        list.Add(New KeyValuePair(Of MenuID, String)(MenuID.MID_GOTO_APPSETTINGS, "1.23"))
        Return list
    End Function

    Public Shared Function buildMenu(ByVal current As MenuID) As ContextMenuStrip
        Dim menu As New ContextMenuStrip
        For Each page In pages()
            Dim id As MenuID = page.Key
            ' Ampersands are removed from the captions, so access-key marks from the button
            ' captions do not show or act in this menu. Only the item whose id equals `current` is
            ' checked.
            Dim item As New ToolStripMenuItem(getCaption(page.Value).Replace("&", "")) With {.Checked = (id = current)}
            ' `id` is declared inside the loop, so each lambda captures its own page's id and not
            ' the last one.
            AddHandler item.Click, Sub() myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_COMMAND, id)
            menu.Items.Add(item)
        Next
        Return menu
    End Function

    Public Shared Sub ShowAtTopRightCorner(ByVal current As MenuID, ByVal form As Form)
        Dim menu As ContextMenuStrip = buildMenu(current)
        ' The menu's x position is the client width minus the menu's width, which aligns its right
        ' edge with the form's right edge at the top.
        menu.Show(form, New Point(form.ClientSize.Width - menu.Width, 0))
    End Sub

    Public Shared Sub ShowAtMousePos(ByVal current As MenuID, ByVal form As Form)
        ' The menu opens at the cursor's screen position, with no owner form.
        buildMenu(current).Show(Cursor.Position)
    End Sub
End Class
