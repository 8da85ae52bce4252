''' <summary>The start page: a button for each page.</summary>
Public Class FormStartPage
    Inherits FormPage

    Private ReadOnly FlowLayoutPanelButtons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}
    Friend ReadOnly ButtonTasks As Button

    Public Sub New(ByVal pageId As Integer)
        MyBase.New(pageId, FormID.FID_STARTPAGE, getAppName())
        Controls.Add(FlowLayoutPanelButtons)
        ' Docked controls are laid out from the back of the z-order to the front. Bringing the
        ' fill panel to the front makes it dock last, so it takes only the space left below the
        ' top-docked title label.
        FlowLayoutPanelButtons.BringToFront()
        ' Each tag is the caption key for its button, as a column's tag is in the column helper.
        ' The target menu id travels with the click instead.
        addButton(11, "Recorded data", image_memory_48, MenuID.MID_GOTO_MEMORY)
        addButton(12, "Link list", image_linklist_48, MenuID.MID_GOTO_LINKLIST)
        addButton(13, "Alert list", image_alertlist_48, MenuID.MID_GOTO_ALERTLIST)
        ' Only the Tasks button is kept in a field, because updateStartButtons has to reach it
        ' again later.
        ButtonTasks = addButton(15, "Tasks", image_taskdata_48, MenuID.MID_GOTO_TASKS)
        addButton(21, "Connection", image_connection_48, MenuID.MID_GOTO_CONNECTION)
        addButton(22, "Reader settings", image_readerSettings_48, MenuID.MID_GOTO_READERSETTINGS)
        addButton(23, "Program settings", image_programSettings_48, MenuID.MID_GOTO_APPSETTINGS)
    End Sub

    Private Function addButton(ByVal tag As Integer, ByVal text As String, ByVal image As Image, ByVal target As MenuID) As Button
        ' The button is named after the enum member of its target.
        Dim b As New Button With {.Tag = tag, .Text = text, .Image = image, .Size = New Size(150, 110), .TextImageRelation = TextImageRelation.ImageAboveText, .Name = target.ToString}
        ' Each lambda captures its own target, so every button sends CMD_COMMAND with the menu id
        ' it was created with.
        AddHandler b.Click, Sub() myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_COMMAND, target)
        FlowLayoutPanelButtons.Controls.Add(b)
        Return b
    End Function

    Public Sub updateStartButtons()
        ' This changes the Tasks button alone; the other buttons stay visible whatever the
        ' settings say.
        ButtonTasks.Visible = myAppSettings.FeatureTasksEnabled
    End Sub
End Class

''' <summary>
''' The connection page: a COM port or a network address, Connect and Disconnect. Its timer
''' reconnects the remembered link while auto-connect is not suspended.
''' </summary>
Public Class FormConnection
    Inherits FormPage

    ''' <summary>
    ''' The controls are placed at fixed positions starting at y = 60, which keeps them below the
    ''' 40-pixel title label docked at the top.
    ''' </summary>
    Friend ReadOnly RadioButtonComPort As New RadioButton With {.Tag = 10, .Text = "COM port", .Location = New Point(20, 60), .AutoSize = True}
    Friend ReadOnly ComboBoxPort As New ComboBox With {.Location = New Point(160, 58), .Width = 200}
    Friend ReadOnly RadioButtonNetwork As New RadioButton With {.Tag = 11, .Text = "Network", .Location = New Point(20, 95), .AutoSize = True}
    Friend ReadOnly TextBoxHost As New TextBox With {.Location = New Point(160, 93), .Width = 140}
    Friend ReadOnly TextBoxPort As New TextBox With {.Location = New Point(305, 93), .Width = 55}
    Friend WithEvents ButtonConnect As New Button With {.Tag = 12, .Text = "Connect", .Location = New Point(160, 130), .Width = 95}
    Friend WithEvents ButtonDisconnect As New Button With {.Tag = 13, .Text = "Disconnect", .Location = New Point(265, 130), .Width = 95}
    Friend ReadOnly LabelStatus As New Label With {.Location = New Point(20, 170), .AutoSize = True}
    ''' <summary>
    ''' The timer checks every 2 seconds, but an attempt also needs RECONNECT_SECONDS since
    ''' lastConnectionRequest. For example, with a request just before a tick, the ticks about 2 and
    ''' 4 seconds later skip and the one about 6 seconds later tries.
    ''' </summary>
    Private WithEvents m_timer As New Timer With {.Interval = 2000}

    ''' <summary>Seconds after a connection request before the timer tries again.</summary>
    Private Const RECONNECT_SECONDS As Integer = 5

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_CONNECTION, "Connection")
        Controls.AddRange({RadioButtonComPort, ComboBoxPort, RadioButtonNetwork, TextBoxHost, TextBoxPort, ButtonConnect, ButtonDisconnect, LabelStatus})
        settingsToControls()
    End Sub

    Private Sub settingsToControls()
        ComboBoxPort.Items.Clear()
        ' The port list is refilled on every call, so ports that appear later are offered when the
        ' page is activated again while disconnected.
        ComboBoxPort.Items.AddRange(comPorts.ToArray)
        With MyConnectionSettings
            RadioButtonComPort.Checked = .ConnectionType = Connection.enumCONNECTIONTYPES.conCOMPORT
            ' Network is checked for every type other than COM port, so exactly one of the two
            ' radio buttons is on.
            RadioButtonNetwork.Checked = Not RadioButtonComPort.Checked
            ComboBoxPort.Text = .Portname
            TextBoxHost.Text = .HostAddress
            ' A port of 0 or less is shown as an empty box rather than a number.
            TextBoxPort.Text = If(.HostPort > 0, CStr(.HostPort), "")
        End With
    End Sub

    Private Sub controlsToSettings()
        With MyConnectionSettings
            .ConnectionType = If(RadioButtonComPort.Checked, Connection.enumCONNECTIONTYPES.conCOMPORT, Connection.enumCONNECTIONTYPES.conNETWORK)
            .Portname = ComboBoxPort.Text
            .HostAddress = TextBoxHost.Text.Trim
            ' Val reads only leading digits. "8080x" becomes 8080, while an empty or non-numeric
            ' box gives 0, which settingsToControls then shows as empty again.
            .HostPort = CInt(Val(TextBoxPort.Text))
        End With
    End Sub

    ''' <summary>Whether the timer reconnects: set by a connection the user made, cleared by Disconnect.</summary>
    Private Property rememberedLink As Boolean
        Get
            ' The flag is stored under section "Connection", key "AutoConnect", and reads False
            ' when it has never been written.
            Return mySettings.read_bool("Connection", "AutoConnect", False)
        End Get
        Set(ByVal value As Boolean)
            mySettings.write_bool("Connection", "AutoConnect", value)
        End Set
    End Property

    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click
        ' The entered values are written to MyConnectionSettings before the attempt, so the status
        ' text shows the link just chosen.
        controlsToSettings()
        retrigger_connection_request_timeout()
        Cursor = Cursors.WaitCursor
        Dim connected As Boolean = myConnection.Connect()
        Cursor = Cursors.Default
        ' A failed attempt clears the remembered link, so the timer does not keep retrying a link
        ' that never worked. A success turns reconnecting on.
        rememberedLink = connected
        show_connection_status()
        ' The error box comes after the status refresh, so the page already shows "not connected"
        ' while the message is up.
        If Not connected Then MsgBoxError(SID.ERROR_connection_failed, 0)
    End Sub

    Private Sub ButtonDisconnect_Click(sender As Object, e As EventArgs) Handles ButtonDisconnect.Click
        ' The flag is cleared even when no link is open, so the timer stops any pending reconnect
        ' as well.
        rememberedLink = False
        If myConnection.Connected Then
            myConnection.Disconnect()
            ' MSG_CONNECTION_LOST is sent only when a live link was actually closed.
            myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST)
        End If
        show_connection_status()
    End Sub

    ''' <summary>
    ''' Reconnecting starts only once this is called. The status is drawn first, so the page and the
    ''' status bar agree before the first tick.
    ''' </summary>
    Public Sub StartTimer()
        show_connection_status()
        m_timer.Start()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The timer is a field that belongs to no container, so it is disposed here before the
        ' base form.
        m_timer.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub m_timer_Tick(sender As Object, e As EventArgs) Handles m_timer.Tick
        ' A tick does nothing while connected, while no link is remembered, or while auto-connect
        ' is suspended.
        If myConnection.Connected OrElse Not rememberedLink OrElse autoConnectSuspended Then Return
        ' This is measured from lastConnectionRequest, so attempts are at least RECONNECT_SECONDS
        ' apart whichever path made the last request.
        If (Now - lastConnectionRequest).TotalSeconds < RECONNECT_SECONDS Then Return
        retrigger_connection_request_timeout()
        myConnection.Connect()
        show_connection_status()
    End Sub

    ''' <summary>The link and the reader on the status bar and on the page.</summary>
    Public Sub show_connection_status()
        ' The not-connected text is the default; both texts are replaced only when a link is up.
        Dim port As String = _SID(SID.STATUS_not_connected)
        Dim reader As String = ""
        If myConnection.Connected Then
            port = MyConnectionSettings.ToString
            reader = myReaderVersion.ReaderModelName & " " & myReaderVersion.FirmwareVersion(True)
        End If
        ' The status bar may not exist yet, so it is updated only when present, while the page
        ' label is always updated.
        If myStatusBar IsNot Nothing Then myStatusBar.setText_Port(port, reader)
        LabelStatus.Text = If(myConnection.Connected, _SID(SID.STATUS_connected) & ": " & reader, port)
        ' Only Disconnect follows the link state; Connect stays enabled so a different link can be
        ' tried.
        ButtonDisconnect.Enabled = myConnection.Connected
    End Sub

    Protected Overrides Sub handleBroadcast(ByVal messageId As CBroadCaster.BroadcastMessageId, ByVal iParameter As Integer)
        ' The base call keeps activation and list-view handling before the connection-specific
        ' cases.
        MyBase.handleBroadcast(messageId, iParameter)
        Select Case messageId
            Case CBroadCaster.BroadcastMessageId.MSG_CONNECTION_MADE, CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST
                show_connection_status()
            Case CBroadCaster.BroadcastMessageId.CMD_ACTIVATE
                ' The fields are reloaded from the settings only while disconnected, so a live
                ' link's page is never overwritten on activation.
                If iParameter = m_id AndAlso Not myConnection.Connected Then settingsToControls()
        End Select
    End Sub
End Class

''' <summary>The program-settings page: the options dialog's pages and the language.</summary>
Public Class FormAppSettings
    Inherits FormPage

    ''' <summary>
    ''' With the 40-pixel title above and 130 pixels here, the top strips end at y = 170, just above
    ''' the language row at y = 190.
    ''' </summary>
    Private ReadOnly FlowLayoutPanelButtons As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 130, .Padding = New Padding(10)}
    Friend ReadOnly ButtonReaderSettingsOptions As Button
    Friend ReadOnly ButtonProgramUpdateOptions As Button
    Friend ReadOnly LabelLanguage As New Label With {.Tag = 30, .Text = "Language", .Location = New Point(20, 190), .AutoSize = True}
    Friend WithEvents ComboBoxLanguage As New ComboBox With {.Location = New Point(140, 186), .Width = 240, .DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_APPSETTINGS, "Program settings")
        Controls.Add(FlowLayoutPanelButtons)
        FlowLayoutPanelButtons.BringToFront()
        Controls.AddRange({LabelLanguage, ComboBoxLanguage})
        ' The key strings are passed unchanged to FormOptions, which opens at the matching options
        ' page.
        addButton(10, "Data display", image_iconMonitor_48, "16.110.0")
        addButton(11, "Data export", image_menuItemExportExcel_48, "16.114.0")
        ButtonReaderSettingsOptions = addButton(12, "Reader settings", image_readerSettings_48, "16.118.0")
        ButtonProgramUpdateOptions = addButton(13, "Program update", image_programupdate_48, "16.120.0")
        fillLanguages()
    End Sub

    Private Function addButton(ByVal tag As Integer, ByVal text As String, ByVal image As Image, ByVal optionsKey As String) As Button
        Dim b As New Button With {.Tag = tag, .Text = text, .Image = image, .Size = New Size(140, 100), .TextImageRelation = TextImageRelation.ImageAboveText}
        ' A new dialog is built on each click. It is owned by the MDI parent when there is one,
        ' otherwise by the form FindForm returns.
        AddHandler b.Click, Sub() openDialog(New FormOptions(optionsKey), If(MdiParent, FindForm))
        FlowLayoutPanelButtons.Controls.Add(b)
        Return b
    End Function

    ''' <summary>English, then each language file of the language folder; the chosen one selected.</summary>
    Private Sub fillLanguages()
        Dim items As New List(Of String) From {"English"}
        ' File names are listed without their folder and sorted by name, after the fixed "English"
        ' entry.
        items.AddRange(IO.Directory.GetFiles(myPath.Path_language, "*.lng").Select(AddressOf IO.Path.GetFileName).OrderBy(Function(f) f))
        ComboBoxLanguage.DataSource = items
        ' If the current language file is no longer in the folder, "English" is selected instead.
        ComboBoxLanguage.SelectedItem = If(items.Contains(currentLngFile), currentLngFile, "English")
        ' These visibility checks live here so they are redone whenever fillLanguages runs again
        ' on a broadcast.
        ButtonReaderSettingsOptions.Visible = myReaderSettings.AllowShowAllParameterSettings
        ButtonProgramUpdateOptions.Visible = myAppSettings.hasFeatureCheckForProgramUpdate
    End Sub

    Private Sub ComboBoxLanguage_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBoxLanguage.SelectionChangeCommitted
        ' SelectionChangeCommitted is raised only for a user's choice, not for the selection set
        ' in fillLanguages, so refilling does not reload captions. Index 0, "English", stores an
        ' empty file name.
        currentLngFile = If(ComboBoxLanguage.SelectedIndex > 0, CStr(ComboBoxLanguage.SelectedItem), "")
        update_all_captions_from_current_lngFile()
    End Sub

    Protected Overrides Sub handleBroadcast(ByVal messageId As CBroadCaster.BroadcastMessageId, ByVal iParameter As Integer)
        MyBase.handleBroadcast(messageId, iParameter)
        ' Either message rebuilds the list and refreshes both buttons' visibility.
        If messageId = CBroadCaster.BroadcastMessageId.MSG_LNGFILES_CHANGED OrElse messageId = CBroadCaster.BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED Then fillLanguages()
    End Sub
End Class

''' <summary>The task-definitions page: the task project in use.</summary>
Public Class FormTaskDefs
    Inherits FormPage

    Friend ReadOnly LabelProject As New Label With {.Dock = DockStyle.Top, .Height = 30}
    Friend ReadOnly ListBoxTasks As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal menuId As Integer)
        MyBase.New(menuId, FormID.FID_TASKDEFS, "Tasks")
        Controls.Add(ListBoxTasks)
        Controls.Add(LabelProject)
        ' The list box is moved to the front so it docks last and fills only the space the two top
        ' labels leave.
        ListBoxTasks.BringToFront()
    End Sub

    ''' <summary>Opens the task project used last, when it is still there.</summary>
    Public Sub autoLoadProject()
        Dim fileName As String = mySettings.RecentTaskDefinitionsFileName
        ' The checks short-circuit in order: an empty name skips the file test, and a missing file
        ' skips the load. On any failure, the label and list keep their previous contents.
        If fileName = "" OrElse Not IO.File.Exists(fileName) OrElse Not myTaskProject.load(fileName) Then Return
        LabelProject.Text = IO.Path.GetFileNameWithoutExtension(fileName)
        ' The list box is bound to the loaded project's Lines, so it shows the project just
        ' opened.
        ListBoxTasks.DataSource = myTaskProject.Lines
    End Sub
End Class
