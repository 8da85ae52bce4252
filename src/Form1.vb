' Main MDI window of the application: on Load it creates the shared data, every page form and the
' side menu, then shows the start page. Pages never load each other. A side-menu click sends
' CMD_COMMAND, this form turns it into CMD_ACTIVATE through goto_page, and a page's
' MSG_FORM_ACTIVATED reply updates activeMenuId and the side-menu selection. Every
' TX_begin/RX_begin call is paired with TX_end/RX_end, which lock and unlock the window, show a
' progress dialog and pause the GUI timer through bBusy. USB attach and remove messages reach the
' USB library through WndProc and trigger COM port rescans. Closing is refused while any list
' holds unsaved data; otherwise a requested program updater is started.
Imports System.Diagnostics.Process

Imports Selverix.USBClassLibrary

Public Class Form1
    ''' <summary>
    ''' Receives WM_DEVICECHANGE messages forwarded by WndProc once Form1_Load has registered the
    ''' window handle, and raises the attach/remove events handled near the end of the class.
    ''' </summary>
    Private WithEvents USBPort As New USBClass
    ''' <summary>
    ''' Padding applied to every page by loadMdiChild: 10 px left and right, 5 px top, 10 px bottom.
    ''' </summary>
    Private Const MARGIN_TOP As Integer = 5
    Private Const MARGIN_BOTTOM As Integer = 10
    Private Const MARGIN_X As Integer = 10

    ''' <summary>
    ''' Same object as the global myBroadCaster; holding it WithEvents lets this form handle
    ''' BroadcastReceived, while sends go through either reference.
    ''' </summary>
    Private WithEvents broadcaster As CBroadCaster = myBroadCaster
    Private WithEvents splashScreen As FormSplashScreen_senselink

    Private lngTable As New todoLanguage
    Private WithEvents sideMenu As CButtonMenu

    Public todoNurTestDontHideProgress As Boolean

    ''' <summary>
    ''' Menu id of the page last reported by MSG_FORM_ACTIVATED; F10 and the lock/unlock broadcasts
    ''' in enableMe use it.
    ''' </summary>
    Private activeMenuId As Integer

    ''' <summary>
    ''' True from enableMe(False) until enableMe(True), i.e. while a transfer runs; TimerGUI_Tick
    ''' skips GUI refreshes during that time.
    ''' </summary>
    Private bBusy As Boolean

    Private WithEvents mySoftwareUpdateChecker As CAutoUpdate
    ''' <summary>
    ''' Selects which event starts the one-time background update check;
    ''' searchForUpdatesInBackground sets DONE first, so any later trigger does nothing.
    ''' </summary>
    Private Enum checkForUpdatesConstants
        DONE
        ON_FORM1_SHOWN
        ON_SPLASHSCREEN_CLOSED
    End Enum
    ''' <summary>
    ''' Starts at ON_SPLASHSCREEN_CLOSED, so the check is started by splashScreen_FormClosed, not by
    ''' Form1_Shown, unless the value is changed before those events.
    ''' </summary>
    Private status_checkForProgramUpdates As checkForUpdatesConstants = checkForUpdatesConstants.ON_SPLASHSCREEN_CLOSED

    ''' <summary>
    ''' Turns a page into a borderless, captionless MDI child with no control box and shows it
    ''' maximized, so each page fills the client area and only the one on top is visible; pages are
    ''' switched by activating them, never by reloading.
    ''' </summary>
    Private Sub loadMdiChild(mdiChildForm As Form)
        mdiChildForm.MdiParent = Me
        mdiChildForm.ControlBox = False
        mdiChildForm.MaximizeBox = False
        mdiChildForm.MinimizeBox = False
        mdiChildForm.FormBorderStyle = FormBorderStyle.None
        mdiChildForm.Text = ""
        mdiChildForm.Padding = New Padding(MARGIN_X, MARGIN_TOP, MARGIN_X, MARGIN_BOTTOM)
        mdiChildForm.WindowState = FormWindowState.Maximized
        mdiChildForm.Show()
    End Sub
    Private Sub loadMdiChilds()
        ' Each page is built with its own MenuID so it can recognise broadcasts meant for it. The
        ' last page shown stays on top until Form1_Load activates the start page.
        myFormAlertList = New FormAlertList(MenuID.MID_GOTO_ALERTLIST)
        loadMdiChild(myFormAlertList)

        myFormAppSettings = New FormAppSettings(MenuID.MID_GOTO_APPSETTINGS)
        loadMdiChild(myFormAppSettings)

        myFormLinkList = New FormLinkList(MenuID.MID_GOTO_LINKLIST)
        loadMdiChild(myFormLinkList)

        myFormMemory = New FormMemory(MenuID.MID_GOTO_MEMORY)
        loadMdiChild(myFormMemory)

        myFormReaderSettings = New FormReaderSettings(MenuID.MID_GOTO_READERSETTINGS)
        loadMdiChild(myFormReaderSettings)

        myFormStartPage = New FormStartPage(MenuID.MID_GOTO_STARTPAGE)
        loadMdiChild(myFormStartPage)

        myFormConnection = New FormConnection(MenuID.MID_GOTO_CONNECTION)
        loadMdiChild(myFormConnection)

        myFormTaskdefs = New FormTaskDefs(MenuID.MID_GOTO_TASKS)
        loadMdiChild(myFormTaskdefs)

        ' Runs only after all children exist, once for the whole MDI client.
        removeInnerMdiBorder(Me)
    End Sub

    ''' <summary>
    ''' Must run after checkTaskProjects, because the Tasks and TaskData entries read
    ''' FeatureTasksEnabled; both entries use the same image.
    ''' </summary>
    Private Sub initSideMenu()
        sideMenu = New CButtonMenu(FlowLayoutPanelSideMenu)

        CheckBoxAlertList.Image = image_alertlist_48
        CheckBoxAppSettings.Image = image_programSettings_48
        CheckBoxConnection.Image = image_connection_48

        CheckBoxLinklist.Image = image_linklist_48

        CheckBoxMemory.Image = image_memory_48

        CheckBoxReaderSettings.Image = image_readerSettings_48

        With CheckBoxTaskData
            .Image = image_taskdata_48
            .Visible = myAppSettings.todo_enableFeatureTaskData
        End With
        With CheckBoxTasks
            .Image = image_taskdata_48
            .Visible = myAppSettings.FeatureTasksEnabled
        End With
        ' The two entries are exclusive: with both flags True, Tasks is shown and TaskData, made
        ' visible just above, is hidden again.
        If myAppSettings.FeatureTasksEnabled Then
            CheckBoxTaskData.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Asks the alert list, then the link list, then the task project, and returns True at the
    ''' first one that needs saving without asking the rest; returns False only when all three
    ''' report nothing unsaved.
    ''' </summary>
    Private Function _cannotExitBecauseOfUnsavedData() As Boolean
        Dim rv As Boolean

        rv = myAlertList.needsToBeSaved()
        If rv Then
            _cannotExitBecauseOfUnsavedData = rv
            Exit Function
        End If

        rv = myLinkList.needsToBeSaved()
        If rv Then
            _cannotExitBecauseOfUnsavedData = rv
            Exit Function
        End If
        rv = myTaskProject.needsToBeSaved()
        _cannotExitBecauseOfUnsavedData = rv
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Window placement and settings are written before the unsaved-data decision, so they
        ' persist even when the close is cancelled.
        SaveWindow()
        mySettings.Save()
        e.Cancel = _cannotExitBecauseOfUnsavedData()
        ' A cancelled close also clears any pending update request, so a later close does not
        ' launch the updater unasked. Otherwise the updater program is started through
        ' Process.Start (imported at the top), and a failure to start it is ignored so the close
        ' goes ahead.
        If e.Cancel Then
            CSoftwareUpdate.clearProgramUpdateRequest()
        Else
            If CSoftwareUpdate.isProgramUpdateRequested Then
                Try
                    Start(CSoftwareUpdate.programUpdater())
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'get icon from resources:
        Dim bm As Bitmap = FormResources_senselink.LabelIconForm1.Image
        ' Converts the resource bitmap to an icon through its native icon handle.
        Me.Icon = System.Drawing.Icon.FromHandle(bm.GetHicon)

        enableTLS12()

        Tag = FormID.FID_FORM1
        splashScreen = New FormSplashScreen_senselink

        ' The splash screen is owned by this form; DoEvents lets it paint before the long
        ' initialisation below blocks the UI thread.
        splashScreen.Show(Me)
        'allow the screen to repaint:
        System.Windows.Forms.Application.DoEvents()
        Me.Text = String.Format("{0} {1}", My.Application.Info.Title, CApp.getAppVersion)
        ' Any major version below 1 gets the spaced test banner in the title, e.g. 0.9 does and
        ' 1.0 does not.
        If My.Application.Info.Version.Major < 1 Then
            Me.Text = Me.Text & "  T  E  S  T  V  E  R  S  I  O  N"
        End If

        StatusButtonUpdateAvailable.ToolTipText = "A SenseLink software update is available"
        MenuItemDownloadUpdate.Text = "Download new SenseLink version..."

        ' Must precede initSideMenu, which reads the FeatureTasksEnabled flag this may set.
        checkTaskProjects()
        initSideMenu()

        myImageList16 = ImageList16
        myImageList48 = ImageList48
        myImageList128 = ImageList128

        ' The same scan is repeated whenever a USB device is attached or removed.
        scanComPorts()

        ' The alert and link lists and the global myForm1 reference are set before loadMdiChilds
        ' constructs the pages.
        initData()
        myForm1 = Me

        loadMdiChilds()

        ' String and caption tables are built only after every page has been loaded.
        initStringsAndCaptions()

        ' The status bar wrapper is created after captions are set up and starts empty.
        myStatusBar = New CStatusBar(StatusStrip1, LabelVersionToolTip)
        myStatusBar.Clear()
        StatusButtonExportFile.Image = image_menuItemExport_16
        MenuItemExportFileOpen.Image = image_menuItemFile_16
        MenuItemExportFileOpenInExplorer.Image = image_menuItemLoad_16

        StatusButtonUpdateAvailable.Image = image_iconBell_16

        ' Timers start before the start page is activated; TimerGUI then broadcasts CMD_UPDATE_GUI
        ' on each tick.
        startTimers()
        goto_page(MenuID.MID_GOTO_STARTPAGE)
        If Me.splashScreen IsNot Nothing Then
            splashScreen.UcAnimatedDots1.Visible = True
            splashScreen.UcAnimatedDots1.Animate = True

            ' Start the timer with an interval value of 1.5 seconds.
            splashScreen.Timer1.Interval = 1500
            splashScreen.Timer1.Enabled = True
        Else
            Me.Opacity = 100
        End If
        If translationToolActive Then
            addTranslationMouseHandlers(Me)
            With FormTranslationTool
                .StartPosition = FormStartPosition.Manual
                ' Places the translation tool flush in the bottom-right corner of the working
                ' area, e.g. working height 1040 and tool height 300 gives Top 740.
                .Top = My.Computer.Screen.WorkingArea.Height - .Height
                .Left = My.Computer.Screen.WorkingArea.Width - .Width
                .Show(Me)
            End With
        End If
        ' Auto-loading runs after all pages exist, and the start page's buttons are refreshed
        ' afterwards so they reflect any loaded project.
        myFormTaskdefs.autoLoadProject()
        myFormStartPage.updateStartButtons()
        ' Without this registration WndProc would receive no WM_DEVICECHANGE messages to pass on
        ' to USBPort.
        USBPort.RegisterForDeviceChange(True, Handle)

        'init taskbar progress:
        TaskbarProgress.init(Handle)
    End Sub

    ''' <summary>
    ''' Only ever switches the tasks feature on, never off. It does so when a recent task
    ''' definitions file name is recorded, or when the task definitions folder holds at least one
    ''' *.apr file; if the feature is already on it does nothing.
    ''' </summary>
    Private Sub checkTaskProjects()
        If myAppSettings.FeatureTasksEnabled Then
            Exit Sub
        End If

        'take existence of TaskConfig as usage thereof:
        If mySettings.RecentTaskDefinitionsFileName <> "" Then
            myAppSettings.FeatureTasksEnabled = True
            Exit Sub
        End If
        'if a tasks project exists in the tasks folder show it:
        Dim di As New System.IO.DirectoryInfo(myPath.Path_taskDefinitions)
        Dim aryFi As System.IO.FileInfo() = di.GetFiles("*.apr")
        If aryFi.Length > 0 Then
            myAppSettings.FeatureTasksEnabled = True
        End If

    End Sub

    ''' <summary>
    ''' Called from the constructor right after InitializeComponent. The numeric tags are grouped by
    ''' tens: 1x for the data band and its entries, 2x for the settings band, 3x for the export
    ''' button and its items, 4x for the update button and its item. The form's own tag is its
    ''' FormID, which registerCaptions and setCaptions pass on as a string.
    ''' </summary>
    Private Sub setMyTags()
        Me.Tag = FormID.FID_FORM1
        ButtonMenuHeaderData.Tag = 10
        CheckBoxMemory.Tag = 11
        CheckBoxLinklist.Tag = 12
        CheckBoxAlertList.Tag = 13
        CheckBoxTasks.Tag = 15
        ButtonMenuHeaderSettings.Tag = 20
        CheckBoxConnection.Tag = 21
        CheckBoxReaderSettings.Tag = 22
        CheckBoxAppSettings.Tag = 23
        StatusButtonExportFile.Tag = 30
        MenuItemExportFileOpen.Tag = 31
        MenuItemExportFileOpenInExplorer.Tag = 32
        StatusButtonUpdateAvailable.Tag = 40
        MenuItemDownloadUpdate.Tag = 41
    End Sub

    ''' <summary>
    ''' Order matters: strings and captions are registered first, copied into captionTable_english
    ''' before any language file can overwrite them, and only then is the language file applied,
    ''' after string_table_initialized is set.
    ''' </summary>
    Private Sub initStringsAndCaptions()

        captionTable = New SortedDictionary(Of String, String)

        registerStrings()

        myReaderSettings.init()

        registerAllCaptions()

        captionTable_english = New SortedDictionary(Of String, String)(captionTable)

        log_errors_selected_lng_file()

        string_table_initialized = True

        'overwrite all captions by given language file strings:
        update_all_captions_from_current_lngFile()

    End Sub

    ''' <summary>
    ''' Starts the connection page's timer and the GUI refresh timer.
    ''' </summary>
    Private Sub startTimers()
        myFormConnection.StartTimer()

        TimerGUI.Enabled = True
    End Sub

    Public Sub updateGUI()
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_UPDATE_GUI)
    End Sub

    Private Sub TimerGUI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGUI.Tick
        ' No GUI refresh while a transfer holds the form locked.
        If bBusy Then Exit Sub
        updateGUI()
    End Sub

    Private Sub initData()

        'do reader-independent init here

        myAlertList = New CAlertList

        myLinkList = New CLinkList()

    End Sub

    ''' <summary>
    ''' Enables or disables the side menu, the control box and both status buttons together, and
    ''' broadcasts MSG_LOCK or MSG_UNLOCK with the active menu id so the pages can follow.
    ''' </summary>
    Public Sub enableMe(enable As Boolean)
        Me.ControlBox = enable
        GroupBoxSideMenu.Enabled = enable
        broadcaster.sendBroadCast(If(enable, CBroadCaster.BroadcastMessageId.MSG_UNLOCK, CBroadCaster.BroadcastMessageId.MSG_LOCK), activeMenuId)
        bBusy = Not enable
        StatusButtonExportFile.Enabled = enable
        StatusButtonUpdateAvailable.Enabled = enable
    End Sub

    Public Sub txRx_show_start(statusText As String)
        ' Empty text leaves the current status bar text unchanged.
        If statusText.Length > 0 Then
            myStatusBar.setText_Status(statusText)
        End If
    End Sub

    ''' <summary>
    ''' The SID overloads here and below resolve the text through _SID and forward to the string
    ''' versions; every TX_/RX_begin overload ends in txRx_begin.
    ''' </summary>
    Friend Sub txRx_show_start(stringId As SID)
        txRx_show_start(_SID(stringId))
    End Sub

    ''' <summary>
    ''' Locks the UI, sets the status text and shows the wait cursor. A progress window and taskbar
    ''' marquee appear only when expectedCount is 0 or more, e.g. RX_begin("x") passes 1 and shows
    ''' progress, while RX_begin("x", -1) shows none. isUpload tells the progress window which
    ''' direction is running.
    ''' </summary>
    Private Sub txRx_begin(statusText As String, expectedCount As Integer, isUpload As Boolean)

        enableMe(False)
        txRx_show_start(statusText)

        myProgress.UploadRunning = isUpload

        If expectedCount >= 0 Then
            myProgress.Show(expectedCount, True)
            myProgress.Text = statusText
            TaskbarProgress.SetStateMarquee()
        End If
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub txRx_begin(stringId As SID, expectedCount As Integer, isUpload As Boolean)
        txRx_begin(_SID(stringId), expectedCount, isUpload)
    End Sub

    ''' <summary>
    ''' TX variants pass isUpload True and RX variants pass False; otherwise they behave the same.
    ''' </summary>
    Friend Sub TX_begin(statusText As String, expectedCount As Integer)
        txRx_begin(statusText, expectedCount, True)
    End Sub

    Friend Sub TX_begin(stringId As SID, expectedCount As Integer)
        TX_begin(_SID(stringId), expectedCount)
    End Sub

    ''' <summary>
    ''' One-argument overloads assume an expected count of 1, so a progress window is always shown.
    ''' </summary>
    Public Sub TX_begin(statusText As String)
        TX_begin(statusText, 1)
    End Sub

    Friend Sub TX_begin(stringId As SID)
        TX_begin(_SID(stringId))
    End Sub

    Public Sub RX_begin(statusText As String, expectedCount As Integer)
        txRx_begin(statusText, expectedCount, False)
    End Sub

    Friend Sub RX_begin(stringId As SID, expectedCount As Integer)
        RX_begin(_SID(stringId), expectedCount)
    End Sub

    Public Sub RX_begin(statusText As String)
        RX_begin(statusText, 1)
    End Sub

    Friend Sub RX_begin(stringId As SID)
        RX_begin(_SID(stringId))
    End Sub

    Private Sub txRx_end(Optional updateControls As Boolean = False)

        If todoNurTestDontHideProgress Then Exit Sub
        Cursor = Cursors.Default
        myProgress.Close()
        enableMe(True)
        If updateControls Then
            updateGUI()
            myFormConnection.show_connection_status()
        End If

    End Sub

    Public Sub TX_end(Optional updateControls As Boolean = False)
        txRx_end(updateControls)
    End Sub

    Public Sub RX_end(Optional updateControls As Boolean = False)
        txRx_end(updateControls)
    End Sub

    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps the serial monitor docked to the main window while the window moves.
        mySerialMonitor.Dock()
    End Sub

    Private Sub ButtonMenuHeaderData_Click(sender As Object, e As EventArgs) Handles ButtonMenuHeaderData.Click
        ' Band header clicks only expand or collapse the band inside the side menu helper.
        sideMenu.clickBand(ButtonMenuHeaderData)
    End Sub

    Private Sub ButtonMenuHeaderSettings_Click(sender As Object, e As EventArgs) Handles ButtonMenuHeaderSettings.Click
        sideMenu.clickBand(ButtonMenuHeaderSettings)
    End Sub

    Private Sub splashScreen_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles splashScreen.FormClosed

        ' Full opacity is set here as well as in Form1_Load.
        Me.Opacity = 100 'Show everything
        If status_checkForProgramUpdates = checkForUpdatesConstants.ON_SPLASHSCREEN_CLOSED Then
            searchForUpdatesInBackground()
        End If
    End Sub

    Private Function portNochDa() As Boolean

    End Function
    ''' <summary>
    ''' Acts only on an active connection of the COM port type; other connection types are left
    ''' untouched. It disconnects before broadcasting, so listeners already see the connection
    ''' closed.
    ''' </summary>
    Private Sub NotAus()
        If Not myConnection.Connected Then Exit Sub
        If MyConnectionSettings.ConnectionType <> Connection.enumCONNECTIONTYPES.conCOMPORT Then Exit Sub
        traceX("NotAus()")

        myConnection.Disconnect()
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_CONNECTION_LOST)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Device-change messages go to the USB library before base processing; the handled flag it
        ' returns is not used.
        If m.Msg = &H219 Then 'WM_DEVICECHANGE
            Dim handled As Boolean = False
            USBPort.ProcessWindowsMessage(m.Msg, m.WParam, m.LParam, handled)
        End If

        MyBase.WndProc(m)

        ' Checked after base processing; a nonzero wParam means the application is being
        ' activated, zero means another application's window is.
        If m.Msg = &H1C Then 'WM_ACTIVATEAPP
            CApp.appActivated = (m.WParam <> IntPtr.Zero)
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        ' Ctrl+Tab, Ctrl+F6 and their Shift variants are the WinForms MDI child-cycling keys;
        ' returning True consumes them, so the maximized pages can only be switched through the
        ' side menu.
        Select Case keyData

            Case Keys.Control Or Keys.Tab, Keys.Control Or Keys.Shift Or Keys.Tab

                Return True

            Case Keys.F6 Or Keys.Control, Keys.F6 Or Keys.Control Or Keys.Shift
                Return True

            Case Else

                Return MyBase.ProcessCmdKey(msg, keyData)

        End Select
    End Function


    ''' <summary>
    ''' Writes each image as a PNG named by prefix and index, e.g. "image16-0.png", "image16-1.png";
    ''' only the F9 test key calls it.
    ''' </summary>
    Private Sub saveImageList(ByVal il As ImageList, name As String)
        Dim i As Integer
        For i = 0 To il.Images.Count - 1
            il.Images(i).Save("d:\!\" & name & i & ".png",
     System.Drawing.Imaging.ImageFormat.Png)
        Next
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F10
                ' F10 opens the page's context menu at the top-right corner on every page except
                ' the start page.
                If activeMenuId = MenuID.MID_GOTO_STARTPAGE Then
                    Exit Sub
                End If
                CXMenu.ShowAtTopRightCorner(CType(activeMenuId, MenuID), Me)
            Case Keys.F12
                ' F11 and F12 open test-only pages and work only when test functions are enabled.
                If Not myAppSettings.myTestFunctionsEnabled Then
                    Exit Sub
                End If
                goto_page(MenuID.MID_TESTONLY)
            Case Keys.F11
                If Not myAppSettings.myTestFunctionsEnabled Then
                    Exit Sub
                End If
                goto_page(MenuID.MID_GOTO_TASKDATA)
            Case Keys.L
                ' Ctrl+Shift+L opens the log file and Ctrl+Shift+I, below, opens the settings
                ' file, each in its associated application; failures are shown in an error box.
                If Not (e.Control AndAlso e.Shift) Then
                    Exit Sub
                End If
                Try
                    Start(myLogFile.Filename)
                Catch ex As Exception
                    CGuiHelper.MsgBoxError(ex.Message, 0)
                End Try
            Case Keys.I
                If Not (e.Control AndAlso e.Shift) Then
                    Exit Sub
                End If
                Try
                    Start(mySettings.IniFileName)
                Catch ex As Exception
                    CGuiHelper.MsgBoxError(ex.Message, 0)
                End Try
            Case Keys.F9
                If myAppSettings.myTestFunctionsEnabled Then
                    saveImageList(myImageList16, "image16-")
                    goto_page(MenuID.MID_GOTO_TASKS)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' When shown, the selected band is reopened and the z-order is adjusted; WinForms also uses
    ''' z-order to lay out docked controls.
    ''' </summary>
    Private Sub showSideMenu(visible As Boolean)
        GroupBoxSideMenu.Visible = visible
        If visible Then
            sideMenu.openSelected()
            GroupBoxSideMenu.BringToFront()
            StatusStrip1.SendToBack()
        End If
    End Sub

    ''' <summary>
    ''' centrally activates MenuItem 
    ''' </summary>
    ''' <param name="menId"></param>
    ''' <remarks></remarks>
    Private Sub goto_page(menId As MenuID)
        ' Pages react to CMD_ACTIVATE; the active page id and side-menu selection change only when
        ' MSG_FORM_ACTIVATED comes back.
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_ACTIVATE, menId)
    End Sub

    Private Sub broadcaster_BroadcastReceived(messageId As CBroadCaster.BroadcastMessageId, iParameter As Integer) Handles broadcaster.BroadcastReceived
        Select Case messageId
            Case CBroadCaster.BroadcastMessageId.MSG_FORM_ACTIVATED
                activeMenuId = iParameter
                ' For the start page getCheckBoxFromMenuId returns Nothing, and that value is
                ' passed to selectItem as is.
                Me.sideMenu.selectItem(getCheckBoxFromMenuId(CType(iParameter, MenuID)))


                ' The side menu is hidden on the start page and shown on every other page.
                showSideMenu(iParameter <> MenuID.MID_GOTO_STARTPAGE)
            Case CBroadCaster.BroadcastMessageId.CMD_COMMAND
                goto_page(CType(iParameter, MenuID))
            Case CBroadCaster.BroadcastMessageId.MSG_MODAL_WINDOW_CLOSED
                ' Re-enables this form after a modal window it was disabled for has closed.
                Me.Enabled = True

            Case CBroadCaster.BroadcastMessageId.MSG_PROGRAM_UPDATE_REQUESTED
                handle_programUpdateRequest()

        End Select
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Lets pages resize their list view columns to the new width.
        broadcaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_AUTOSIZELISTVIEWCOLUMNS_CHANGED)
    End Sub

    ''' <summary>
    ''' Maps a page id to its side-menu checkbox; the start page and any id without an entry give
    ''' Nothing.
    ''' </summary>
    Private Function getCheckBoxFromMenuId(m As MenuID) As CheckBox
        Dim rv As CheckBox
        Select Case m
            Case MenuID.MID_GOTO_ALERTLIST
                rv = CheckBoxAlertList
            Case MenuID.MID_GOTO_APPSETTINGS
                rv = CheckBoxAppSettings
            Case MenuID.MID_GOTO_CONNECTION
                rv = CheckBoxConnection
            Case MenuID.MID_GOTO_LINKLIST
                rv = CheckBoxLinklist
            Case MenuID.MID_GOTO_MEMORY
                rv = CheckBoxMemory
            Case MenuID.MID_GOTO_READERSETTINGS
                rv = CheckBoxReaderSettings
            Case MenuID.MID_GOTO_TASKDATA
                rv = CheckBoxTaskData
            Case MenuID.MID_GOTO_TASKS
                rv = CheckBoxTasks
            Case Else
                rv = Nothing
        End Select
        getCheckBoxFromMenuId = rv
    End Function

    ''' <summary>
    ''' Inverse of getCheckBoxFromMenuId; a checkbox that matches none of the cases returns MenuID's
    ''' zero value.
    ''' </summary>
    Private Function getMenuIdFromCheckBox(cb As CheckBox) As MenuID
        Dim rv As MenuID
        Select Case True
            Case cb Is CheckBoxAlertList
                rv = MenuID.MID_GOTO_ALERTLIST
            Case cb Is CheckBoxAppSettings
                rv = MenuID.MID_GOTO_APPSETTINGS
            Case cb Is CheckBoxConnection
                rv = MenuID.MID_GOTO_CONNECTION
            Case cb Is CheckBoxLinklist
                rv = MenuID.MID_GOTO_LINKLIST
            Case cb Is CheckBoxMemory
                rv = MenuID.MID_GOTO_MEMORY
            Case cb Is CheckBoxReaderSettings
                rv = MenuID.MID_GOTO_READERSETTINGS
            Case cb Is CheckBoxTaskData
                rv = MenuID.MID_GOTO_TASKDATA
            Case cb Is CheckBoxTasks
                rv = MenuID.MID_GOTO_TASKS
        End Select
        getMenuIdFromCheckBox = rv
    End Function

    ''' <summary>
    ''' Side-menu clicks go through CMD_COMMAND, which broadcaster_BroadcastReceived turns into
    ''' goto_page, the same path other senders use.
    ''' </summary>
    Private Sub sideMenu_ButtonClick(sender As Object, e As EventArgs) Handles sideMenu.ButtonClick
        Dim cb As CheckBox = CType(sender, CheckBox)
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.CMD_COMMAND, getMenuIdFromCheckBox(cb))
    End Sub

    Public Sub registerCaptions()


        ' Captions are registered under the form's FormID tag, set in setMyTags.
        registerCaptions_form(Me, ToolTip1, CStr(Me.Tag))
        registerCaptions_toolStrip(CStr(Me.Tag), StatusStrip1)


    End Sub

    Public Sub setCaptions()
        ' Tooltips show even when the form is inactive while the translation tool is running.
        ToolTip1.ShowAlways = translationToolActive
        setCaptions_form(Me, ToolTip1)
        setCaptions_toolstrip(StatusStrip1, CStr(Me.Tag))
    End Sub

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        setMyTags()
    End Sub

    ''' <summary>
    ''' The dropped file's name must equal the expected settings file name, ignoring case, or it is
    ''' rejected. The copy shows the standard overwrite and progress dialogs, and a user cancel does
    ''' nothing.
    ''' </summary>
    Private Sub handle_file_showInSettings(fullFileName As String)
        If StrComp(System.IO.Path.GetFileName(fullFileName), myPath.get_fileName_showInSettings(), CompareMethod.Text) <> 0 Then
            CGuiHelper.MsgBoxError_wrong_file_type()
            Exit Sub
        End If
        My.Computer.FileSystem.CopyFile(fullFileName, myPath.get_fullFileName_showInSettings(), FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)

    End Sub

    ''' <summary>
    ''' Only .lng files whose header passes the check are copied into the language folder; others
    ''' are skipped silently. The first copy error shows a message and stops the loop.
    ''' </summary>
    Private Sub handle_files_lng(files As String())

        Dim nrOfFilesCopied As Integer = 0
        For Each fi As String In files
            If System.IO.Path.GetExtension(fi).ToLower <> ".lng" Then
                Continue For
            End If
            If Not is_lng_file_header_ok(fi) Then
                Continue For
            End If
            Try
                My.Computer.FileSystem.CopyFile(fi, IO.Path.Combine(myPath.Path_language, IO.Path.GetFileName(fi)), FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                nrOfFilesCopied += 1
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical)
                Exit For
            End Try
        Next
        ' Listeners are told only when at least one file was copied, e.g. three dropped files with
        ' one .txt, one bad header and one valid give one copy and one broadcast.
        If nrOfFilesCopied > 0 Then
            myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_LNGFILES_CHANGED)
        End If
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Copies only .apr and .altasks files whose header check returns 0 into the task definitions
    ''' folder; the first copy error shows a message and stops the loop.
    ''' </summary>
    Private Sub handle_files_taskProjects(files As String())

        Dim nrOfFilesCopied As Integer = 0
        For Each fi As String In files
            Select Case System.IO.Path.GetExtension(fi).ToLower
                Case ".apr", ".altasks"
                Case Else
                    Continue For
            End Select
            If CTaskProject.check_fileHeader_taskProject(fi) <> 0 Then
                Continue For
            End If
            Try
                My.Computer.FileSystem.CopyFile(fi, IO.Path.Combine(myPath.Path_taskDefinitions, IO.Path.GetFileName(fi)), FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                nrOfFilesCopied += 1
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical)
                Exit For
            End Try
        Next
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Dispatches on the first file's lowercased extension, e.g. dropping "A.LNG" and "b.apr" goes
    ''' to the language handler, which then skips b.apr. For .cfg only the first file is used.
    ''' </summary>
    Private Sub Form1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim files() As String
        files = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim firstExtension As String
        firstExtension = System.IO.Path.GetExtension(files(0)).ToLower
        Select Case firstExtension
            Case ".cfg"
                handle_file_showInSettings(files(0))
            Case ".lng"
                handle_files_lng(files)
            Case ".apr", ".altasks"
                handle_files_taskProjects(files)

        End Select
    End Sub
    Private Sub Form1_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim formPoint As System.Drawing.Point = Me.PointToClient(New System.Drawing.Point(e.X, e.Y))
            ' Copy is offered only while the pointer's client Y is 0 or less, i.e. at or above the
            ' top of the client area such as over the title bar. For example y = -12 allows the
            ' drop and y = 40 refuses it.
            e.Effect = If(formPoint.Y > 0, DragDropEffects.None, DragDropEffects.Copy)
        End If

    End Sub

    Private Sub menuItemSerialMonitor_Click(sender As Object, e As EventArgs) Handles menuItemSerialMonitor.Click
        With mySerialMonitor
            If .isOpen Then
                .Close()
            Else
                .Open(Me)
                Me.Activate()
            End If
            ' The check mark is taken from the monitor's state after the call rather than simply
            ' toggled.
            menuItemSerialMonitor.Checked = .isOpen
        End With

    End Sub

    Private Sub StatusLabelPlaceHolderProgressBar_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles StatusLabelPlaceHolderProgressBar.MouseDown
        ' Only a right click opens the context menu.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        openContextMenu()
    End Sub

    Private Sub openContextMenu()
        Dim loc As Point
        loc = System.Windows.Forms.Cursor.Position
        ' The show-all item is offered only when the reader settings page is the active child and
        ' GetAsyncKeyState reports neither Ctrl nor Shift as zero.
        Dim showAllReaderSettings As Boolean = (Me.ActiveMdiChild Is myFormReaderSettings)

        If GetAsyncKeyState(Keys.ControlKey) = 0 Then
            showAllReaderSettings = False
        End If

        If GetAsyncKeyState(Keys.ShiftKey) = 0 Then
            showAllReaderSettings = False
        End If

        menuItemSeparator1.Visible = showAllReaderSettings
        MenuItemShowAllReaderSettings.Visible = showAllReaderSettings
        ContextMenuStrip1.Show(loc.X, loc.Y)
    End Sub

    Private Sub MenuItemShowAllReaderSettings_Click(sender As Object, e As EventArgs) Handles MenuItemShowAllReaderSettings.Click
        With myReaderSettings
            ' Toggles the flag, mirrors it in the menu check mark and tells pages to rebuild the
            ' reader settings view.
            .ShowAllParametersInSettings = Not .ShowAllParametersInSettings
            MenuItemShowAllReaderSettings.Checked = .ShowAllParametersInSettings
        End With

        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_READERSETTINGS_CONFIG_CHANGED)
    End Sub

    Private Sub SaveWindow()
        With mySettings
            ' When the window is maximized or minimized, RestoreBounds is saved instead, so the
            ' normal-state placement survives the next start.
            If Me.WindowState = FormWindowState.Normal Then
                .MainWindowPosLeft = Me.Location.X
                .MainWindowPosTop = Me.Location.Y
                .MainWindowSizeWidth = Me.Size.Width
                .MainWindowSizeHeight = Me.Size.Height
            Else
                .MainWindowPosLeft = Me.RestoreBounds.Location.X
                .MainWindowPosTop = Me.RestoreBounds.Location.Y
                .MainWindowSizeWidth = Me.RestoreBounds.Size.Width
                .MainWindowSizeHeight = Me.RestoreBounds.Size.Height
            End If
            .MainWindowState = Me.WindowState

        End With
    End Sub

    ''' <summary>
    ''' Runs from Form1_Shown, after Load. A stored Minimized state is ignored, so the window never
    ''' opens minimized, and negative stored values leave the current position or size unchanged.
    ''' </summary>
    Private Sub RestoreWindow()
        With mySettings
            Select Case .MainWindowState
                Case FormWindowState.Normal, FormWindowState.Maximized
                    Me.WindowState = .MainWindowState
            End Select

            If .MainWindowPosLeft >= 0 Then Me.Left = .MainWindowPosLeft
            If .MainWindowPosTop >= 0 Then Me.Top = .MainWindowPosTop
            If .MainWindowSizeWidth >= 0 Then Me.Width = .MainWindowSizeWidth
            If .MainWindowSizeHeight >= 0 Then Me.Height = .MainWindowSizeHeight

        End With
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RestoreWindow()
        ' With tracing enabled, the trace view and serial monitor open automatically.
        If traceEnabled() Then
            traceShow()
            mySerialMonitor.Open(Me)
        End If

        If status_checkForProgramUpdates = checkForUpdatesConstants.ON_FORM1_SHOWN Then
            searchForUpdatesInBackground()
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Keeps the check mark in step with the setting each time the menu opens.
        MenuItemShowAllReaderSettings.Checked = myReaderSettings.ShowAllParametersInSettings
    End Sub

    ''' <summary>
    ''' Both export menu items show the file name without its extension. The separator appears only
    ''' when the update button is visible too, and showButtonUpdateAvailable applies the same rule.
    ''' </summary>
    Public Sub showButtonExportFile(fullFilename As String)
        Dim sCaption As String = System.IO.Path.GetFileNameWithoutExtension(fullFilename)
        MenuItemExportFileOpen.Text = sCaption
        MenuItemExportFileOpenInExplorer.Text = sCaption

        StatusLabelPlaceHolderProgressBar.BorderSides = ToolStripStatusLabelBorderSides.Left
        StatusButtonExportFile.Visible = True
        If StatusButtonUpdateAvailable.Visible Then
            StatusButtonExportSeparator.Visible = True
        End If
    End Sub

    Public Sub showButtonUpdateAvailable()
        StatusLabelPlaceHolderProgressBar.BorderSides = ToolStripStatusLabelBorderSides.Left
        StatusButtonUpdateAvailable.Visible = True
        If StatusButtonExportFile.Visible Then
            StatusButtonExportSeparator.Visible = True
        End If
        showStatusButtonUpdateToolTip()
    End Sub

    Private Sub MenuItemExportFileOpen_Click(sender As Object, e As EventArgs) Handles MenuItemExportFileOpen.Click
        myExportFile.Open()
    End Sub

    Private Sub MenuItemExportFileOpenInExplorer_Click(sender As Object, e As EventArgs) Handles MenuItemExportFileOpenInExplorer.Click
        myExportFile.OpenInExplorer()
    End Sub

    Private Sub searchForUpdates()
        ' Synchronous variant: marks the check done, then runs it only when settings say one is
        ' due, and acts on an update request right away.
        status_checkForProgramUpdates = checkForUpdatesConstants.DONE
        If mySettings.isProgramUpdateCheckRequired Then
            CSoftwareUpdate.doProgramUpdateCheck(Me, False)
            If CSoftwareUpdate.isProgramUpdateRequested Then
                handle_programUpdateRequest()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The result arrives in mySoftwareUpdateChecker_DownloadVersionInfoCompleted; the settings key can
    ''' override the default version file location.
    ''' </summary>
    Private Sub searchForUpdatesInBackground()
        ' DONE is set even when no check is due, so the check is attempted once per run at most.
        status_checkForProgramUpdates = checkForUpdatesConstants.DONE
        If mySettings.isProgramUpdateCheckRequired Then
            mySoftwareUpdateChecker = New CAutoUpdate
            With mySoftwareUpdateChecker
                .RemoteVersionInfoFile = mySettings.read_str("Update", "versionURL", "https://updates.example/SenseLink/SenseLinkVersion.txt")
                .DownloadRemoteVersionInfoAsync()
            End With
        End If
    End Sub

    Public Sub handle_programUpdateRequest()
        ' Close raises FormClosing, which starts the updater unless unsaved data cancels the
        ' close; Refresh repaints the window before that.
        If CSoftwareUpdate.isProgramUpdateRequested Then
            Refresh()
            Close()
        End If

    End Sub

    Private Sub USBPort_USBDeviceAttached(ByVal sender As Object, ByVal e As Selverix.USBClassLibrary.USBClass.USBDeviceEventArgs) Handles USBPort.USBDeviceAttached
        ' Any attach or removal triggers a full COM port rescan; a removal first drops an active
        ' COM connection through NotAus.
        scanComPorts()
    End Sub

    Private Sub USBPort_USBDeviceRemoved(ByVal sender As Object, ByVal e As Selverix.USBClassLibrary.USBClass.USBDeviceEventArgs) Handles USBPort.USBDeviceRemoved
        NotAus()
        scanComPorts()
    End Sub

    Private Sub MenuItemDownloadUpdate_Click(sender As Object, e As EventArgs) Handles MenuItemDownloadUpdate.Click
        ' Menu-triggered check, run whenever the user asks regardless of whether a check is due.
        CSoftwareUpdate.doProgramUpdateCheck(Me, False)
        If CSoftwareUpdate.isProgramUpdateRequested Then
            handle_programUpdateRequest()
        End If

    End Sub

    Private Sub mySoftwareUpdateChecker_DownloadVersionInfoCompleted(e As System.Net.DownloadStringCompletedEventArgs) Handles mySoftwareUpdateChecker.DownloadVersionInfoCompleted

        ' Date.MinValue is stored as the last-check time whenever the remote version info was
        ' obtained.
        If mySoftwareUpdateChecker.isRemoteVersionInfoAvailable Then
            mySettings.SetProgramUpdateLastCheck(Date.MinValue)
        End If

        If mySoftwareUpdateChecker.isNewVersionAvailable Then
            showButtonUpdateAvailable()
        End If
        ' The reference is released, so each background search creates a fresh checker.
        mySoftwareUpdateChecker = Nothing
    End Sub

    Private Sub showStatusBarItemToolTip(item As ToolStripItem, showIt As Boolean)

        ' Shows the tooltip 30 px above the item's top edge, in the owning strip's coordinates, or
        ' hides the tooltip on that strip.
        ToolTip1.ToolTipIcon = ToolTipIcon.None

        If showIt Then
            ToolTip1.Show("", item.Owner)
            ToolTip1.Show(item.ToolTipText, item.Owner, New Point(item.Bounds.Left, item.Bounds.Top - 30))

        Else
            ToolTip1.Hide(item.Owner)
        End If
    End Sub

    Private Sub showStatusButtonUpdateToolTip()
        Dim its As ToolStripItem = StatusButtonUpdateAvailable
        ' Centres the info window over the update button's right edge and sits it on top of the
        ' status strip, in screen terms. For example, Left 100, strip Left 0, button left 500,
        ' width 24 and info width 200 give x = 524; Top 50, Height 600, strip 22 and info height
        ' 80 give y = 548.
        Dim xPos As Integer = CInt(Left + StatusStrip1.Left + its.Bounds.Left + its.Width - FormInfo.Width / 2)
        Dim yPos As Integer = Top + Height - StatusStrip1.Height - FormInfo.Height
        With New FormInfo With {.Left = xPos, .Top = yPos, .Info = its.ToolTipText}
            .Show(Me)
        End With

    End Sub
    Private Sub StatusButtonUpdateAvailable_MouseDown(sender As Object, e As MouseEventArgs) Handles StatusButtonUpdateAvailable.MouseDown
        ' A click hides the tooltip, just as leaving the button does.
        showStatusBarItemToolTip(CType(sender, ToolStripItem), False)
    End Sub

    Private Sub StatusButtonUpdateAvailable_MouseHover(sender As Object, e As EventArgs) Handles StatusButtonUpdateAvailable.MouseHover
        showStatusBarItemToolTip(CType(sender, ToolStripItem), True)
    End Sub

    Private Sub StatusButtonUpdateAvailable_MouseLeave(sender As Object, e As EventArgs) Handles StatusButtonUpdateAvailable.MouseLeave
        showStatusBarItemToolTip(CType(sender, ToolStripItem), False)

    End Sub

    Private Sub StatusLabelPort_MouseHover(sender As Object, e As EventArgs) Handles StatusLabelPort.MouseHover
        showStatusBarItemToolTip(CType(sender, ToolStripItem), True)
    End Sub

    Private Sub StatusLabelPort_MouseLeave(sender As Object, e As EventArgs) Handles StatusLabelPort.MouseLeave
        showStatusBarItemToolTip(CType(sender, ToolStripItem), False)
    End Sub

    Private Sub StatusLabelVersion_MouseHover(sender As Object, e As EventArgs) Handles StatusLabelVersion.MouseHover
        showStatusBarItemToolTip(CType(sender, ToolStripItem), True)
    End Sub

    Private Sub StatusLabelVersion_MouseLeave(sender As Object, e As EventArgs) Handles StatusLabelVersion.MouseLeave
        showStatusBarItemToolTip(CType(sender, ToolStripItem), False)
    End Sub

    Private Sub StatusButtonExportFile_MouseHover(sender As Object, e As EventArgs) Handles StatusButtonExportFile.MouseHover
        showStatusBarItemToolTip(CType(sender, ToolStripItem), True)
    End Sub

    Private Sub StatusButtonExportFile_MouseLeave(sender As Object, e As EventArgs) Handles StatusButtonExportFile.MouseLeave
        showStatusBarItemToolTip(CType(sender, ToolStripItem), False)
    End Sub

End Class
