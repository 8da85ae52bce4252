' Runs a modal wizard that updates the firmware of a connected reader, or of its Bluetooth or WLAN
' module, from an update file. The form moves through tab pages: info, warning, update, and then
' finish, wait or close. An update file ending in .exe goes to startExternalUpdate. Any other file
' goes through executeUpdateWithMSD, which switches the reader to a removable drive, copies the
' file and .wav files onto it, ejects it, waits for the reader to return on the same USB port, and
' then starts and polls the firmware update. UpdateTarget must be set before the form loads, and
' the form works with global objects such as myDleMachine, myConnection and myReaderVersion.
Imports System.IO

Public Class FormFirmwareUpdate
    ''' <summary>
    ''' Chooses which list of update files getUpdateFile reads and which caption pair switchCaptions
    ''' shows, so it must be set before Load runs.
    ''' </summary>
    Private m_updateTarget As CDleMachine.UpdateTargetConstants
    ''' <summary>
    ''' Set as soon as the update page is entered, so callers reading UpdateWasStarted see True even
    ''' when the update then fails.
    ''' </summary>
    Private m_bUpdateWasStarted As Boolean
    ''' <summary>
    ''' Becomes True only at the end of executeUpdateWithMSD, after the status polling ends in an
    ''' accepted state and the version check has run.
    ''' </summary>
    Private m_bUpdateSuccess As Boolean
    Private logRTB As CLogRTB
    ''' <summary>
    ''' Both strings are filled ByRef by CMyDevice.checkUsbConnected; the port name found before the
    ''' drive switch is later compared with the one found after the reader returns.
    ''' </summary>
    Private strUsbPortName As String = ""
    Private strUsbFriendlyName As String = ""
    ''' <summary>
    ''' Set by check_for_drive; its Name, the drive root, is used for the destination path, the
    ''' audio folder and the eject call.
    ''' </summary>
    Private driveReader As DriveInfo
    Private strCurrentVersion As String
    ''' <summary>
    ''' Chosen in Load as the first file of the target's list; a shift-click on the version label
    ''' can replace it with another entry.
    ''' </summary>
    Private updateFile As CUpdateFile
    Private m_strSourceFile As String = ""
    Private m_strDestFile As String = ""

    ''' <summary>
    ''' Set by Escape while bEscapeAllowed is False, and polled by the waiting loops in
    ''' executeUpdateWithMSD, which clears it at its start.
    ''' </summary>
    Private bCancel As Boolean
    ''' <summary>
    ''' False while an update or the wait page runs, so Escape then only raises bCancel instead of
    ''' closing the form.
    ''' </summary>
    Private bEscapeAllowed As Boolean = True
    Private strLog As String = ""
    'captions
    Private strInfoNewer As String = "(newer)"
    Private strInfoOlder As String = "(older)"
    Private strMsgUpdateFailed As String = "Update failed!"

    Property UpdateTarget() As CDleMachine.UpdateTargetConstants
        Get
            Return m_updateTarget
        End Get
        Set(ByVal Value As CDleMachine.UpdateTargetConstants)
            m_updateTarget = Value
        End Set
    End Property


    Public Function UpdateWasStarted() As Boolean
        Return m_bUpdateWasStarted
    End Function

    Public Function UpdateSuccess() As Boolean
        Return m_bUpdateSuccess
    End Function

    ''' <summary>
    ''' Gives the form and each translatable control a numeric Tag that modTranslation uses to find
    ''' its caption; the form's own Tag is also passed to registerCaptions.
    ''' </summary>
    Private Sub setMyTags()
        With Me
            Me.Tag = FormID.FID_FIRMWAREUPDATES
            'captions starting with 20
            LabelHeaderUpdateBluetoothModuleFirmware.Tag = 20
            LabelHeaderUpdateWlanModuleFirmware.Tag = 21
            LabelHeaderUpdateReaderFirmware.Tag = 22

            LabelBluetoothVersionReaderCaption.Tag = 30
            LabelBluetoothVersionUpdateCaption.Tag = 31
            LabelWlanVersionReaderCaption.Tag = 32
            LabelWlanVersionUpdateCaption.Tag = 33
            LabelFirmwareVersionReaderCaption.Tag = 34
            LabelFirmwareVersionUpdateCaption.Tag = 35

            LabelWarning.Tag = 40
            LabelCaptionStartUdateBluetooth.Tag = 50
            LabelCaptionStartUdateWlan.Tag = 51
            LabelCaptionStartUdateReader.Tag = 52
            LabelWaitInfo.Tag = 60
            LabelUpdateSuccess.Tag = 70

            ButtonNext.Tag = 100
            ButtonCancel.Tag = 101
            ButtonStart.Tag = 102
            ButtonWarningCancel.Tag = 103
            ButtonFinish.Tag = 104
            ButtonShowDetails.Tag = 105
            ButtonWait.Tag = 106

        End With
    End Sub

    ''' <summary>
    ''' Closes the form when allowed; otherwise only raises bCancel, so a running update stops at
    ''' its next cancel check instead of being torn down.
    ''' </summary>
    Private Sub OnEscapePressed()
        If bEscapeAllowed Then
            OnCancel()
        Else
            bCancel = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the global reference set in Load, so other code can tell the form is gone, and
    ''' restores auto-connect, however the form is closed.
    ''' </summary>
    Private Sub FormFirmwareUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_MODAL_WINDOW_CLOSED)
        myFormFirmwareUpdate = Nothing
        autoConnectRestore()
    End Sub

    Private Sub FormFirmwareUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                OnEscapePressed()
            Case Else
        End Select
    End Sub

 
    Private Sub FormFirmwareUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The global reference lets other code reach this dialog; FormClosing clears it again.
        myFormFirmwareUpdate = Me
        m_bUpdateWasStarted = False
        m_bUpdateSuccess = False
        updateFile = getUpdateFile()
        ' Without an update file for the target nothing can be shown, so the form closes at once;
        ' FormClosing still runs and restores auto-connect.
        If updateFile Is Nothing Then
            Me.Close()
            Exit Sub
        End If
        m_strSourceFile = updateFile.FullFilename
        If translationToolActive Then
            addTranslationMouseHandlers(Me)
        End If
        ' switchCaptions, reached from here, uses updateFile, which is known to be set at this
        ' point.
        setCaptions()
        Me.CenterToParent()
        ' initGUI hides the caption labels while moving them into the version table, and its own
        ' switchCaptions call shows the pair for the target again.
        initGUI()
        goto_page_info()
    End Sub


    Private Sub OnCancel()
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the first file of the list for UpdateTarget, or Nothing when the list is empty or
    ''' the target matches no case.
    ''' </summary>
    Private Function getUpdateFile() As CUpdateFile

        Dim updateFiles As New List(Of CUpdateFile)
        Dim updateFile As CUpdateFile
        Select Case UpdateTarget
            Case CDleMachine.UpdateTargetConstants.BLUETOOTH
                updateFiles = CUpdateFile.getUpdateFiles_bluetooth()
            Case CDleMachine.UpdateTargetConstants.WLAN
                updateFiles = CUpdateFile.getUpdateFiles_wlan()
            Case CDleMachine.UpdateTargetConstants.READER
                updateFiles = CUpdateFile.getUpdateFiles_reader()
        End Select

        If updateFiles.Count > 0 Then
            updateFile = updateFiles.Item(0)
        Else
            updateFile = Nothing
        End If
        Return updateFile
    End Function

    ''' <summary>
    ''' Strips one leading v or V, so "v1.2" becomes "1.2"; Nothing and "" both give "".
    ''' </summary>
    Private Function remove_v_from_versionstring(strVersion As String) As String
        If String.IsNullOrEmpty(strVersion) Then
            Return ""
        End If
        Select Case strVersion.Chars(0)
            Case "v"c, "V"c
                strVersion = strVersion.Substring(1)
        End Select
        Return strVersion
    End Function


    ''' <summary>
    ''' Marks the two version strings newer or older only when the reader version is known; an empty
    ''' reader version leaves both unmarked.
    ''' </summary>
    Private Sub showVersions(ByVal readerVersion As String, ByVal updateVersion As String)
        readerVersion = remove_v_from_versionstring(readerVersion)
        updateVersion = remove_v_from_versionstring(updateVersion)
        If Not String.IsNullOrEmpty(readerVersion) Then
            ' StrComp compares the strings as text, character by character, so "1.9" against
            ' "1.10" gives 1 and the reader version is marked newer.
            Dim i% = StrComp(readerVersion, updateVersion)
            Select Case i%
                Case -1
                    readerVersion = readerVersion & " " & strInfoOlder
                    updateVersion = updateVersion & " " & strInfoNewer
                Case 0
                Case 1
                    readerVersion = readerVersion & " " & strInfoNewer
                    updateVersion = updateVersion & " " & strInfoOlder
            End Select
        End If

        LabelVersionReader.Text = readerVersion
        LabelVersionUpdate.Text = updateVersion
    End Sub


    ''' <summary>
    ''' The leading spaces indent the file name under the version label.
    ''' </summary>
    Private Sub _showUpdateFilename(ByVal strFilename As String)
        If String.IsNullOrEmpty(strFilename) Then
            LabelUpdateFilename.Text = ""
        Else
            LabelUpdateFilename.Text = "      " & strFilename
        End If
    End Sub

    Private Sub switchCaptions()
        ' Clearing first means a target that matches no case leaves the file name empty.
        _showUpdateFilename("")
        Select Case UpdateTarget
            Case CDleMachine.UpdateTargetConstants.BLUETOOTH
                LabelBluetoothVersionReaderCaption.Visible = True
                LabelBluetoothVersionUpdateCaption.Visible = True
                LabelWlanVersionReaderCaption.Visible = False
                LabelWlanVersionUpdateCaption.Visible = False
                LabelFirmwareVersionReaderCaption.Visible = False
                LabelFirmwareVersionUpdateCaption.Visible = False
                LabelHeaderUpdateBluetoothModuleFirmware.BringToFront()
                LabelCaptionStartUdateBluetooth.BringToFront()
                Me.showVersions(myReaderVersion.BluetoothVersion, Me.updateFile.VersionString)
                _showUpdateFilename(Me.updateFile.FileName)
            Case CDleMachine.UpdateTargetConstants.WLAN
                LabelBluetoothVersionReaderCaption.Visible = False
                LabelBluetoothVersionUpdateCaption.Visible = False
                LabelWlanVersionReaderCaption.Visible = True
                LabelWlanVersionUpdateCaption.Visible = True
                LabelFirmwareVersionReaderCaption.Visible = False
                LabelFirmwareVersionUpdateCaption.Visible = False
                LabelHeaderUpdateWlanModuleFirmware.BringToFront()
                LabelCaptionStartUdateWlan.BringToFront()
                Me.showVersions(myReaderVersion.WlanVersion, Me.updateFile.VersionString)
                _showUpdateFilename(Me.updateFile.FileName)
            Case CDleMachine.UpdateTargetConstants.READER
                LabelBluetoothVersionReaderCaption.Visible = False
                LabelBluetoothVersionUpdateCaption.Visible = False
                LabelWlanVersionReaderCaption.Visible = False
                LabelWlanVersionUpdateCaption.Visible = False
                LabelFirmwareVersionReaderCaption.Visible = True
                LabelFirmwareVersionUpdateCaption.Visible = True
                LabelHeaderUpdateReaderFirmware.BringToFront()
                LabelCaptionStartUdateReader.BringToFront()
                Me.showVersions(myReaderVersion.FirmwareVersion(True), Me.updateFile.VersionString)
                _showUpdateFilename(Me.updateFile.FileName)
            Case Else
        End Select
    End Sub

    Private Sub goto_page_info()
        Me.TabControl1.SelectedTab = Me.TabPageInfo
    End Sub
    
    ''' <summary>
    ''' Shown after a reader update has been started: the connection is dropped and auto-connect
    ''' suspended, then the page blocks for ten seconds with Escape, the control box and ButtonWait
    ''' disabled, before the user can close it.
    ''' </summary>
    Private Sub goto_page_wait()
        autoConnectSuspend(True)
        myConnection.Disconnect()
        Me.TabControl1.SelectedTab = Me.TabPageWait
        Me.ControlBox = False
        Me.ButtonWait.Enabled = False
        Me.bEscapeAllowed = False
        ' TickCount counts milliseconds, so 10000 keeps the loop running for ten seconds while
        ' myDoEvents keeps the window painting.
        Dim t& = My.Computer.Clock.TickCount + 10000
        Do While My.Computer.Clock.TickCount < t
            myDoEvents()
        Loop
        Me.bEscapeAllowed = True
        Me.ButtonWait.Enabled = True
        Me.ControlBox = True
    End Sub

    Private Sub moveControlToTableLayoutPanel(ByVal tlp As TableLayoutPanel, ByVal c As Control, ByVal column%, ByVal row%)
        ' Hidden while moved; switchCaptions decides later which labels become visible.
        c.Visible = False
        c.Parent = tlp
        tlp.SetColumn(c, column)
        tlp.SetRow(c, row)
    End Sub

    ''' <summary>
    ''' All three caption pairs share cells (0,0) and (0,1), so only the pair made visible by
    ''' switchCaptions shows. DirectCast requires that c is a Label.
    ''' </summary>
    Private Sub moveControlToTlpVersions(ByVal c As Control, ByVal column%, ByVal row%)
        Me.moveControlToTableLayoutPanel(Me.TableLayoutPanelVersions, c, column, row)
        c.Dock = DockStyle.Fill
        DirectCast(c, Label).TextAlign = ContentAlignment.MiddleRight
    End Sub

    
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle += &H20000
            Return cp
        End Get
    End Property

    ''' <summary>switch cursor to MSD-Mode
    ''' 
    ''' </summary>
    ''' <returns>error code</returns>
    ''' <remarks>switch reader to MSD-Mode
    ''' </remarks>
    Public Function step_switchToMsdMode() As Integer
        ' The device command returns Success_minus_1 on success, unlike the local steps, which
        ' return OK; logOk and the caller both test for that value.
        strLog = "switchReaderToMsdMode..."
        logRTB.Log(strLog)
        logLabel(strLog)
        Dim errcode% = switchReaderToMsdMode()
        logOk(errcode = modError.ERRCODES.Success_minus_1)
        Return errcode
    End Function

    ''' <summary>waits for drive to be available
    ''' 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>the label is identical with the model name followed by underline 
    ''' and serial number; we are only interested in the last 4 digits
    ''' </remarks>
    Public Function step_waitForDrive() As Integer
        ' The drive label is built from the model name and the last four serial characters and
        ' must match the label the reader shows in drive mode.
        Dim volumeLabel$ = makeDriveLabel()
        strLog = String.Format("waiting for drive {0}", volumeLabel)
        logRTB.Log(strLog)
        logLabel(getCaption("18.901"))
        Return waitForDrive(volumeLabel)
    End Function

    Public Function step_copyFile() As Integer
        ' Re-read here so that a file picked with selectAltUpdateFile after Load is the one
        ' copied.
        m_strSourceFile = updateFile.FullFilename
        logRTB.Log("COPY")
        logRTB.Log(m_strSourceFile)
        logRTB.Log("TO")
        logRTB.Log(m_strDestFile)
        logLabel(getCaption("18.902"))

        Try
            ' copyUpdateFile already catches its own exceptions and shows them in a message box;
            ' this Catch covers anything thrown outside that call, and both paths return
            ' err_copyFile.
            If copyUpdateFile() <> ERRCODES.OK Then Return ERRCODES.err_copyFile
        Catch ex As Exception
            logRTB.SetColorsError()
            logRTB.Log(ex.Message)
            Return ERRCODES.err_copyFile
        End Try
        Return ERRCODES.OK
    End Function

    Public Function step_ejectDrive() As Integer
        strLog = "unmount drive..."
        logRTB.Log(strLog)
        logLabel(getCaption("18.903"))

        ' Ejects by the drive root found in waitForDrive, so driveReader must still be set from
        ' that step.
        Dim bSuccess As Boolean = RemovableDrive.EjectDrive(driveReader.Name)

        logOk(bSuccess)
        If Not bSuccess Then
            Return ERRCODES.err_failedToEjectDrive
        End If
        Return ERRCODES.OK
    End Function


    ''' <summary>
    ''' Runs the whole update on the UI thread, step by step, returning the first error code met.
    ''' Each step depends on the one before: the USB port name, then drive mode, the drive found,
    ''' the files copied, the eject, the same port returning, then the update command and status
    ''' polling. Only a full run to the end returns OK.
    ''' </summary>
    Public Function executeUpdateWithMSD() As Integer
        'set all flags to default value
        bCancel = False

        ' logRTB is created only here, so the step methods, logOk and checkNewVersion depend on
        ' this method having run first.
        logRTB = New CLogRTB(Me.ListBox1)
        logRTB.LB = Me.ListBox1

        myDleMachine.UpdateTarget = Me.UpdateTarget
        logRTB.Clear()
        logLabel("")
        Me.Refresh()
        strLog = "check usb connection..."
        logRTB.Log(strLog)
        logLabel(strLog)

        Me.strUsbPortName = ""
        Me.strUsbFriendlyName = ""

        ' A reader must be present on USB before anything else; strUsbPortName then holds its port
        ' for the later comparison.
        Dim errcode% = CMyDevice.checkUsbConnected(Me.strUsbPortName, Me.strUsbFriendlyName)
        logOk(errcode = modError.ERRCODES.OK)
        If errcode <> modError.ERRCODES.OK Then
            logRTB.Log("failed to find reader at USB")
            If traceEnabled() Then
                traceX("failed to find reader at USB")
            End If
            Return errcode
        End If

        ' Kept because checkUsbConnected clears and refills strUsbPortName when the reader comes
        ' back.
        Dim tmpComPortName$ = Me.strUsbPortName

        strLog = String.Format("update file: {0}", Me.updateFile.FileName)
        logRTB.Log(strLog)
        logLabel(strLog)

        traceSetEnable(True)
        traceClear()
        retrigger_connection_request_timeout()

        'set cursor state to correct mode
        errcode = step_switchToMsdMode()
        If errcode <> modError.ERRCODES.Success_minus_1 Then
            If traceEnabled() Then
                traceX("no ACK")
            End If
            Return errcode
        End If
        ' The fixed increments here and below add up to 100 before status polling starts, assuming
        ' the bar starts at zero.
        incrementProgressBar(10)
        traceX(1)
        ' The reader leaves its serial connection when it switches to drive mode. Auto-connect is
        ' suspended so the app does not try to reconnect meanwhile; the failure path below
        ' restores it, and closing the dialog after any other failure does.
        autoConnectSuspend(True)
        myConnection.Disconnect()
        errcode = Me.step_waitForDrive()
        If errcode <> ERRCODES.OK Then
            If traceEnabled() Then
                traceX("step_waitForDrive()failed")
            End If
            autoConnectRestore()
            Return errcode
        End If

        ' transfer update file to reader
        ' then set flag to "disconnect" in cursor; cursor reconnect after successful update
        Me.m_strDestFile = CUpdateFile.makeDestFilepath(driveReader.Name, _
                                           m_updateTarget) & updateFile.FileName
        incrementProgressBar(30)
        traceX(2)
        'also copy the audio files to the sd-card
        copy_fullBat_wav_to_sd_card()
        errcode = step_copyFile()
        If errcode <> ERRCODES.OK Then
            If traceEnabled() Then
                traceX("step_copyFile()failed")
            End If
            Return errcode
        End If

        incrementProgressBar(10)
        traceX(3)
        errcode = step_ejectDrive()
        If errcode <> ERRCODES.OK Then
            If traceEnabled() Then
                traceX("step_ejectDrive()failed")
            End If
            Return errcode
        End If

        incrementProgressBar(10)
        traceX(4)
        Wait(1500)
        retrigger_connection_request_timeout()

        ' Auto-connect is restored before waiting for the port, so the application may reconnect
        ' while the loop below polls.
        autoConnectRestore()

        strLog = String.Format("wait for port {0}...", Me.strUsbPortName)
        logRTB.Log(strLog)
        logRTB.AppendMode = CLogRTB.AppendModeConstants.Append
        ' This loop has no time limit; it ends only when the reader is found on USB again or
        ' Escape sets bCancel.
        Do
            myDoEvents()
            If checkUsbConnected() = modError.ERRCODES.OK Then
                Exit Do
            End If
            If bCancel Then
                Return ERRCODES.err_canceled
            End If
        Loop

        ' The reader must come back on the same port it had before the drive switch; any other
        ' port fails the update.
        If tmpComPortName = Me.strUsbPortName Then
            logOk(True)
            incrementProgressBar(30)
            traceX(5)
        Else
            logOk(False)
            logRTB.AppendMode = CLogRTB.AppendModeConstants.AppendLine
            strLog = String.Format("wrong comport: {0} ({1})", Me.strUsbPortName, _
                                    Me.strUsbFriendlyName)
            logRTB.Log(strLog)
            logLabel(strLog)
            Return ERRCODES.err_cannotUpdateReader
        End If
        retrigger_connection_request_timeout()
        logRTB.AppendMode = CLogRTB.AppendModeConstants.AppendLine
        strLog = "start firmware update..."
        logRTB.Log(strLog)
        logLabel(strLog)

        ' The reader receives the destination path of the file as written on the drive.
        errcode = myDleMachine.send_startFwUpdate(Me.m_strDestFile)
        logOk(errcode = modError.ERRCODES.Success_minus_1)

        If errcode <> modError.ERRCODES.Success_minus_1 Then
            If traceEnabled() Then
                traceX("send_startFwUpdate()failed")
                traceX(errcode)
            End If
            Return errcode
        End If
        incrementProgressBar(10)
        traceX(6)

        ' For the reader target the method stops here; startInternalUpdate then shows the wait
        ' page, and m_bUpdateSuccess stays False.
        If Me.UpdateTarget = CDleMachine.UpdateTargetConstants.READER Then
            Return ERRCODES.err_waitingForComPortName
        End If


        ' Starting nProgressLog at -1 makes the first status reading always logged, even when it
        ' is 0.
        Dim nProgress% = 0, nProgressLog% = -1
        logRTB.Log(String.Format("updating firmware {0}%", nProgress))
        logLabel(getCaption_p1("18.904", ""))
        ' Later progress lines overwrite the last log line instead of adding new ones.
        logRTB.AppendMode = CLogRTB.AppendModeConstants.ReplaceLastLine
        Dim bAtLeastOneOfThem As Boolean = False
        ' The loop ends on the first status of 100 or more; the checks after it decide whether
        ' that value is accepted.
        Do While nProgress < 100

            errcode = myDleMachine.send_getFwUpdateStatus(nProgress)
            If errcode <> modError.ERRCODES.Success_minus_1 Then
                If traceEnabled() Then
                    traceX("send_getFwUpdateStatus()failed")
                    traceX(errcode)
                End If
                traceSetEnable(False)
                Return errcode
            End If
            If nProgress <> nProgressLog Then
                logRTB.Log(String.Format("updating firmware {0}%", nProgress))
                logLabel(getCaption_p1("18.904", nProgress))

                nProgressLog = nProgress
                ' Records whether any reading between 1 and 199 was seen; the check after the loop
                ' uses it to accept a final 200.
                If Not bAtLeastOneOfThem AndAlso nProgress > 0 AndAlso nProgress < 200 Then
                    bAtLeastOneOfThem = True
                End If
            End If
            myDoEvents()
            If bCancel Then
                Return ERRCODES.err_canceled
            End If
            ' Roughly 33 ms per round plus the command round trip sets the polling rate;
            ' myDoEvents before it lets Escape be handled.
            Threading.Thread.Sleep(33)
            ' start with 100; be compatible with old code
            If nProgress <= 100 AndAlso Me.ProgressBar1.Maximum >= 100 + _
                  2 * nProgress Then
                ' progressbar goes from 0 to 300
                Me.ProgressBar1.Value = 100 + 2 * nProgress
            End If
        Loop
        ' Traces: readings 0, 40, 100 pass; 0, 40, 200 pass because 40 set the flag; 0, 200 fail;
        ' 150 fails because it is neither 100 nor 200.
        If nProgress <> 100 Then
            If nProgress = 200 Then
                If bAtLeastOneOfThem Then
                    ' wrong reader is than new connected
                Else
                    Return ERRCODES.err_cannotUpdateReader
                End If
            Else
                Return ERRCODES.err_cannotUpdateReader
            End If
        End If
        traceX(7)
        strLog = "update complete"
        logRTB.AppendMode = CLogRTB.AppendModeConstants.AppendLine
        logRTB.Log(strLog)
        logLabel(strLog)

        ' Runs only after an accepted status, and can add up to about eleven seconds before
        ' success is reported.
        checkNewVersion()
        traceX(8)
        m_bUpdateSuccess = True

        Return ERRCODES.OK
    End Function

    ''' <summary>
    ''' Loops until searchComPort finds the configured port and Reconnect leaves the connection
    ''' open, then broadcasts MSG_CONNECTION_MADE; bCancel is checked only while the port is not
    ''' found.
    ''' </summary>
    Private Function unused_waitForReconnect() As Integer
        ' a timeout waiting for reconnect is already detected

        Do
            myDoEvents()
            If searchComPort(myConnection.ConnectionSettings.Portname) Then
                myConnection.Reconnect()
                If myConnection.Connected Then
                    myBroadCaster.sendBroadCast(CBroadCaster.BroadcastMessageId.MSG_CONNECTION_MADE)
                    Return modError.ERRCODES.OK
                End If
            ElseIf bCancel Then
                Exit Do
            End If
        Loop

        Return ERRCODES.err_canceled

    End Function
    ''' <summary>
    ''' Asks the device for its firmware version up to eleven times, one second apart, and stops at
    ''' the first answer that succeeds and is not empty; the result stays in strCurrentVersion.
    ''' </summary>
    Private Sub checkNewVersion()
        logRTB.Log("check fw version")
        logRTB.AppendMode = CLogRTB.AppendModeConstants.Append
        logLabel(getCaption("18.905"))

        strCurrentVersion = ""
        'check for at least 10 seconds
        For i% = 0 To 10
            Threading.Thread.Sleep(1000)
            logRTB.Log(".")
            If myDleMachine.send_getFwVersion(strCurrentVersion) = modError.ERRCODES.Success_minus_1 AndAlso _
                    strCurrentVersion <> "" Then
                logRTB.Log(strCurrentVersion)
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Appends OK or failed to the current log line, then switches to AppendLine with default
    ''' colours so the next entry starts a new line in normal colours.
    ''' </summary>
    Private Sub logOk(ByVal ok As Boolean)
        logRTB.AppendMode = CLogRTB.AppendModeConstants.Append
        If ok = False Then
            logRTB.SetColorsError()
            logRTB.Log("failed")
        Else
            logRTB.SetColorsDefault()
            logRTB.Log("OK")
        End If
        logRTB.AppendMode = CLogRTB.AppendModeConstants.AppendLine
        logRTB.SetColorsDefault()
    End Sub

    ''' <summary>check availability
    ''' 
    ''' </summary>
    '''
    Private Function checkUsbConnected() As Integer
        ' Clears both strings first so stale values from an earlier check cannot remain when none
        ' is found.
        Me.strUsbPortName = ""
        Me.strUsbFriendlyName = ""
        Return CMyDevice.checkUsbConnected(Me.strUsbPortName, Me.strUsbFriendlyName)
    End Function

    Private Function switchReaderToMsdMode() As Integer
        Return myDleMachine.send_startUsbMsdMode()
    End Function


    Private Function makeDriveLabel() As String
        'get last 4 digits of serial number
        Dim s$ = myReaderVersion.SerialNumber(False)
        s = Microsoft.VisualBasic.Right(s, 4)

        Return myReaderVersion.ReaderModelName & "_" & s
    End Function

    ''' <summary>wait until the removable drive is available
    ''' 
    ''' </summary>
    ''' <param name="volumeLabel"></param>
    ''' <remarks>
    ''' modError.ERRCODES.OK exactly one drive with the expected label found
    ''' modError.ERRCODES.err_SystemError more than 1 drive detected
    ''' modError.ERRCODES.err_timeout no matching drive within the timeout interval
    '''</remarks>
    Private Function waitForDrive(ByVal volumeLabel As String) As Integer
        ' Polls every 100 ms for 15 seconds. One matching drive gives OK with driveReader set;
        ' more than one clears driveReader and fails at once; none leaves driveReader Nothing and
        ' ends in err_timeout.
        driveReader = Nothing
        Dim timeout& = System.Environment.TickCount + 15000
        Do
            Threading.Thread.Sleep(100)
            myDoEvents()
            Select Case Me.check_for_drive(volumeLabel)
                Case 1
                    Return modError.ERRCODES.OK
                ' With several drives of the same label the copy target would be ambiguous, so the
                ' step gives up instead of guessing.
                Case Is > 1
                    driveReader = Nothing
                    logRTB.SetColorsError()
                    logRTB.Log("more than one drive found")
                    logRTB.Log("cannot determine destination drive")
                    Return modError.ERRCODES.err_SystemError
            End Select
        Loop Until System.Environment.TickCount >= timeout
        logRTB.Log("timeout")
        Return modError.ERRCODES.err_timeout
    End Function


    ''' <summary>check how many ready removable drives carry the given volume label
    ''' </summary>
    ''' <returns>number of drives found</returns>
    ''' <remarks>the last drive found is kept in driveReader</remarks>
    Private Function check_for_drive(ByVal strVolume As String) As Integer
        ' Only drives that are ready and removable are counted; a drive that is not ready is
        ' skipped before its label is read.
        Dim drives As DriveInfo() = System.IO.DriveInfo.GetDrives

        Dim nDrivesFound% = 0
        For Each drive As DriveInfo In drives
            If Not drive.IsReady Then Continue For
            If drive.DriveType <> DriveType.Removable Then Continue For

            ' CompareMethod.Text makes the label match ignore case.
            If StrComp(drive.VolumeLabel, strVolume, CompareMethod.Text) <> 0 Then
                Continue For
            End If
            logRTB.Log(String.Format("detected: {0} ({1})", _
                                     drive.VolumeLabel, drive.Name))
            ' With several matches driveReader ends as the last one found; waitForDrive clears it
            ' in that case.
            driveReader = drive
            nDrivesFound += 1

        Next drive
        Return nDrivesFound

    End Function
    ''' <summary>
    ''' Wraps the copy and turns any exception into a message box plus err_copyFile.
    ''' </summary>
    Private Function copyUpdateFile() As Integer
        Try
            copyUpdateFile(m_strSourceFile, m_strDestFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, Me.Text)
            Return ERRCODES.err_copyFile
        End Try
        Return modError.ERRCODES.OK
    End Function

    Private Sub copyUpdateFile(ByVal srcFile As String, ByVal dstFile As String)
        ' Creates the destination folder first, and the True argument overwrites an existing file
        ' of the same name.
        Dim fiDest As New FileInfo(dstFile)
        If Not My.Computer.FileSystem.DirectoryExists(fiDest.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(fiDest.DirectoryName)
        End If
        My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
    End Sub

    ''' <summary>
    ''' Locks the window (no control box, no Escape close, wait cursor) for the whole synchronous
    ''' update and unlocks it afterwards, whatever code comes back.
    ''' </summary>
    Private Function goto_page_update() As Integer
        Me.TabControl1.SelectedTab = Me.TabPageUpdate
        Me.ControlBox = False
        Me.Cursor = Cursors.WaitCursor
        m_bUpdateWasStarted = True
        bEscapeAllowed = False
        Dim errcode As Integer = executeUpdateWithMSD()
        bEscapeAllowed = True
        Me.Cursor = Cursors.Default
        Me.ControlBox = True
        Return errcode
    End Function

    Private Sub startInternalUpdate()
        ' With tracing on, the details list is shown and the trace cleared before the run.
        If traceEnabled() Then
            showDetails()
            traceClear()
        End If
        ' OK plays a sound and shows the finish page, err_waitingForComPortName shows the wait
        ' page, and every other code shows the failure message and closes the form.
        Select Case goto_page_update()
            Case modError.ERRCODES.OK
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                goto_page_finish()
            Case modError.ERRCODES.err_waitingForComPortName
                ' don't need to change anything => no message
                Me.goto_page_wait()
            Case Else
                MsgBox(strMsgUpdateFailed, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, _
                       Me.Text)
                Me.Close()
        End Select
    End Sub

    Private Sub goto_page_warning()
        Me.TabControl1.SelectedTab = Me.TabPageWarning
    End Sub

    
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        goto_page_warning()
    End Sub

    Private Sub initGUI()
        With Me.RichTextBoxLog
            .ReadOnly = True
            .BackColor = SystemColors.Window
            .BorderStyle = BorderStyle.FixedSingle
            .Visible = False
        End With

        ' Bluetooth, WLAN and reader pairs share the same two cells, one pair per row.
        Me.moveControlToTlpVersions(LabelBluetoothVersionReaderCaption, 0, 0)
        Me.moveControlToTlpVersions(LabelBluetoothVersionUpdateCaption, 0, 1)
        Me.moveControlToTlpVersions(LabelWlanVersionReaderCaption, 0, 0)
        Me.moveControlToTlpVersions(LabelWlanVersionUpdateCaption, 0, 1)
        Me.moveControlToTlpVersions(LabelFirmwareVersionReaderCaption, 0, 0)
        Me.moveControlToTlpVersions(LabelFirmwareVersionUpdateCaption, 0, 1)

        With Me.LabelHeaderUpdateBluetoothModuleFirmware
            .AutoSize = False
            .Dock = DockStyle.Fill
            .ForeColor = Color.White
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With Me.LabelHeaderUpdateWlanModuleFirmware
            .AutoSize = False
            .Dock = DockStyle.Fill
            .ForeColor = Color.White
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With Me.LabelHeaderUpdateReaderFirmware
            .AutoSize = False
            .Dock = DockStyle.Fill
            .ForeColor = Color.White
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With Me.LabelCaptionStartUdateBluetooth
            .AutoSize = False
            .Dock = DockStyle.Fill
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With Me.LabelCaptionStartUdateWlan
            .AutoSize = False
            .Dock = DockStyle.Fill
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With Me.LabelCaptionStartUdateReader
            .AutoSize = False
            .Dock = DockStyle.Fill
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        switchCaptions()
    End Sub

    ''' <summary>
    ''' An increment that would pass Maximum is skipped rather than clipped: at value 95 with
    ''' Maximum 100, adding 10 leaves 95.
    ''' </summary>
    Private Sub incrementProgressBar(ByVal amount%)
        With Me.ProgressBar1
            If .Value + amount <= .Maximum Then
                .Value += amount
            End If
        End With
    End Sub


    Private Sub ButtonFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFinish.Click
        Me.Close()
    End Sub

    Private Sub goto_page_finish()
        Me.LabelCurrentVersion.Visible = False
        Me.TabControl1.SelectedTab = Me.TabPageFinish
        Me.ButtonFinish.Focus()
    End Sub

    Private Sub PanelHeader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHeader.Paint
        ' Fills the header with a horizontal gradient from its back colour to colorPriretra.
        Dim r As New Rectangle(0, 0, PanelHeader.Width, PanelHeader.Height)
        Using lgb As New System.Drawing.Drawing2D.LinearGradientBrush(r, PanelHeader.BackColor, colorPriretra, Drawing2D.LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(lgb, r)
        End Using
    End Sub

    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        startUpdate()
    End Sub

    ''' <summary>
    ''' A .exe update file runs externally while this form and the main form are hidden; any other
    ''' file type takes the internal path.
    ''' </summary>
    Private Sub startUpdate()

        Dim strOutput As String = ""

        If Me.updateFile.FileType.ToLower() = ".exe" Then
            Me.Hide()
            myForm1.Visible = False
            strOutput = startExternalUpdate(updateFile.FullFilename)
            myForm1.Visible = True
            Dim i As MsgBoxStyle = MsgBoxStyle.Information
            ' The output text is searched for "success" only to choose the message icon; the form
            ' closes either way.
            If Not strOutput.Contains("success") Then
                i = MsgBoxStyle.Exclamation
            End If
            MsgBox(strOutput, i, CApp.getAppName & " Update")
            Me.Close()
            myForm1.Visible = True
            Exit Sub
        End If

        startInternalUpdate()

    End Sub

    ''' <summary>
    ''' Refresh repaints the label at once, since the update runs on the UI thread and would
    ''' otherwise delay the repaint.
    ''' </summary>
    Private Sub logLabel(ByVal text As String)
        With LabelLog
            .Text = text
            .Refresh()
        End With
    End Sub
    Private Sub showDetails()
        With Me.ButtonShowDetails
            .Visible = False
        End With
        ' The log list fills its container in place of the hidden button.
        With Me.ListBox1
            .Visible = True
            .Dock = DockStyle.Fill
        End With
    End Sub
    Private Sub ButtonShowDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonShowDetails.Click
        showDetails()
    End Sub

    ''' <summary>
    ''' Lets the user pick another file for the target. It does nothing when fewer than two files
    ''' exist; otherwise it shows a picker over the version label and, on a choice, replaces
    ''' updateFile and refreshes the captions.
    ''' </summary>
    Private Sub selectAltUpdateFile()
        Dim updateFiles As List(Of CUpdateFile) = Nothing
        Select Case UpdateTarget
            Case CDleMachine.UpdateTargetConstants.BLUETOOTH
                updateFiles = CUpdateFile.getUpdateFiles_bluetooth()
            Case CDleMachine.UpdateTargetConstants.WLAN
                updateFiles = CUpdateFile.getUpdateFiles_wlan()
            Case CDleMachine.UpdateTargetConstants.READER
                updateFiles = CUpdateFile.getUpdateFiles_reader()
        End Select

        If updateFiles Is Nothing OrElse updateFiles.Count < 2 Then
            Exit Sub
        End If
        Dim f As New FormSelectUpdateFile
        f.ListBox1.DataSource = updateFiles.ToArray
        f.StartPosition = FormStartPosition.Manual
        ' The picker opens at the label's screen position and takes the label's width.
        f.Location = Me.LabelVersionUpdate.PointToScreen(New Point(0, 0))
        f.Width = Me.LabelVersionUpdate.ClientSize.Width
        f.ShowDialog()
        Dim sel As CUpdateFile = f.SelectedUpdate
        f.Dispose()
        If sel IsNot Nothing Then
            Me.updateFile = sel
            Me.switchCaptions()
        End If
    End Sub
    Private Sub LabelVersionUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelVersionUpdate.Click
        ' Only a shift-click opens the file picker; a plain click does nothing.
        If My.Computer.Keyboard.ShiftKeyDown Then
            selectAltUpdateFile()
        End If
    End Sub

    ''' <summary>
    ''' Auto-connect was suspended in goto_page_wait; closing restores it.
    ''' </summary>
    Private Sub ButtonWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWait.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' setMyTags must come after InitializeComponent, because the controls it tags are created
    ''' there.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        setMyTags()

    End Sub

    ''' <summary>
    ''' Registers the form's captions with modTranslation under the FID kept in Me.Tag.
    ''' </summary>
    Public Sub registerCaptions()
        modTranslation.registerCaptions_form(Me, Me.ToolTip1, Me.Tag)
    End Sub

    ''' <summary>
    ''' Loads the translated captions, replaces the default texts for newer, older and update
    ''' failed, and rebuilds the version labels so the new texts appear.
    ''' </summary>
    Public Sub setCaptions()
        modTranslation.setCaptions_form(Me, Me.ToolTip1)
        'load captions
        Me.Text = modTranslation.getCaption("18.0")
        strInfoNewer = getCaption("18.1")
        strInfoOlder = getCaption("18.2")
        strMsgUpdateFailed = modTranslation.getCaption("18.3")
        switchCaptions()

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        OnCancel()
    End Sub

    Private Sub ButtonWarningCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWarningCancel.Click
        OnCancel()
    End Sub

    Private Sub LabelVersionUpdate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelVersionUpdate.MouseEnter
        ' The update file name is shown only while the mouse is over the version label.
        LabelUpdateFilename.Visible = True
    End Sub

    Private Sub LabelVersionUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelVersionUpdate.MouseLeave
        LabelUpdateFilename.Visible = False
    End Sub

    ''' <summary>
    ''' Copies every .wav file from the firmware updates folder into system\audio on the reader
    ''' drive, so driveReader must be set first.
    ''' </summary>
    Private Function copy_fullBat_wav_to_sd_card() As Integer
        Dim dstFile$ = ""
        Dim strAudioDir As String = System.IO.Path.Combine(driveReader.Name, "system\audio")
        Dim myDir As New IO.DirectoryInfo(myPath.Path_fwUpdates)
        Dim fiWavFiles As IO.FileInfo()
        fiWavFiles = myDir.GetFiles("*.wav")
        For Each fiWav As IO.FileInfo In fiWavFiles
            If Not IO.File.Exists(fiWav.FullName) Then
                Continue For
            End If
            dstFile$ = IO.Path.Combine(strAudioDir, fiWav.Name)
            ' A file already on the drive with the same length is treated as present and is not
            ' copied again.
            If IO.File.Exists(dstFile) _
                    AndAlso fiWav.Length = My.Computer.FileSystem.GetFileInfo(dstFile).Length Then
                Continue For
            End If
            Try
                copyUpdateFile(fiWav.FullName, dstFile)
            Catch ex As Exception
                ' A failed copy is only logged, so the loop goes on with the next file and the
                ' function still returns OK.
                myLogFile.Log_ex(ex)
            End Try
        Next fiWav

        Return ERRCODES.OK
    End Function

End Class
