Imports System.Net

''' <summary>
''' Reads the version file (setting Update/versionURL, a file: or http: address) in the background.
''' The file holds "version=1.2.3" and "setup=&lt;address of the setup, absolute or relative to the
''' version file&gt;".
''' </summary>
Public Class CAutoUpdate
    ''' <summary>
    ''' Must hold an absolute address before either read starts. It is also the base that a relative
    ''' setup address is resolved against, so a relative or malformed value makes New Uri throw.
    ''' </summary>
    Public Property RemoteVersionInfoFile As String = ""
    Private m_remoteVersion As Version
    Private m_setupUri As Uri

    Public Event DownloadVersionInfoCompleted(ByVal e As DownloadStringCompletedEventArgs)

    ''' <summary>
    ''' If the address cannot be parsed, the exception is only traced and
    ''' DownloadVersionInfoCompleted is never raised for this call.
    ''' </summary>
    Public Sub DownloadRemoteVersionInfoAsync()
        Dim client As New WebClient
        AddHandler client.DownloadStringCompleted, AddressOf client_DownloadStringCompleted
        Try
            client.DownloadStringAsync(New Uri(RemoteVersionInfoFile))
        Catch ex As Exception
            traceX("version file: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Parses only a download that succeeded and was not cancelled. The event is raised in every
    ''' case, so listeners must check e.Error and e.Cancelled themselves.
    ''' </summary>
    Private Sub client_DownloadStringCompleted(ByVal sender As Object, ByVal e As DownloadStringCompletedEventArgs)
        If e.Error Is Nothing AndAlso Not e.Cancelled Then parse(e.Result)
        RaiseEvent DownloadVersionInfoCompleted(e)
    End Sub

    ''' <summary>Reads the version file now; the error's text when it cannot be read.</summary>
    Public Function readRemoteVersionInfo() As String
        ' A non-empty result always means failure. A file that was read but lacks a version or
        ' setup line returns the address itself, which the caller shows as the failure's text.
        Try
            Using client As New WebClient
                parse(client.DownloadString(New Uri(RemoteVersionInfoFile)))
            End Using
            If isRemoteVersionInfoAvailable Then Return ""
            Return RemoteVersionInfoFile
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub parse(ByVal text As String)
        ' Splitting on CR and LF separately, with empty entries removed, accepts CRLF, LF or CR
        ' line ends. Each line is cut at its first "=" only, so a value may itself contain "=".
        For Each line As String In text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim kv As String() = line.Split({"="c}, 2)
            If kv.Length < 2 Then Continue For
            Select Case kv(0).Trim.ToLower
                ' Keys are trimmed and matched in any case. Unparsable text makes TryParse set
                ' m_remoteVersion to Nothing, which leaves the info unavailable.
                Case "version" : Version.TryParse(kv(1).Trim, m_remoteVersion)
                ' A version file at .../app/version.txt with "setup=files/setup.exe" gives
                ' .../app/files/setup.exe. An absolute value replaces the base entirely.
                Case "setup" : m_setupUri = New Uri(New Uri(RemoteVersionInfoFile), kv(1).Trim)
            End Select
        Next
    End Sub

    Public ReadOnly Property isRemoteVersionInfoAvailable As Boolean
        Get
            Return m_remoteVersion IsNot Nothing AndAlso m_setupUri IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property isNewVersionAvailable As Boolean
        Get
            Return isRemoteVersionInfoAvailable AndAlso m_remoteVersion > My.Application.Info.Version
        End Get
    End Property

    Public ReadOnly Property RemoteVersion As Version
        Get
            Return m_remoteVersion
        End Get
    End Property

    Public ReadOnly Property SetupUri As Uri
        Get
            Return m_setupUri
        End Get
    End Property
End Class

''' <summary>
''' The program update the user asks for: reads the version file, and on a newer version asks,
''' downloads the setup into the data folder and marks it to run when the program closes.
''' </summary>
Public Class CSoftwareUpdate
    ''' <summary>
    ''' Path of the downloaded setup. Empty means no update is requested. It is Shared, so at most
    ''' one request exists per process.
    ''' </summary>
    Private Shared m_programUpdater As String = ""

    Public Shared Sub doProgramUpdateCheck(ByVal owner As IWin32Window, ByVal showDebugInfos As Boolean)
        Dim title As String = getAppName()
        Dim checker As New CAutoUpdate With {.RemoteVersionInfoFile = mySettings.read_str("Update", "versionURL", "")}
        Dim failure As String = checker.readRemoteVersionInfo()
        If failure <> "" Then
            MessageBox.Show(owner, _SID(SID.ERROR_update_check_failed) & If(showDebugInfos, vbCrLf & failure, ""), title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Reached only after the version file was read successfully.
        mySettings.SetProgramUpdateLastCheck(Date.MinValue)
        If Not checker.isNewVersionAvailable Then
            MessageBox.Show(owner, _SID(SID.INFO_no_update_available), title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If MessageBox.Show(owner, String.Format(_SID(SID.QUESTION_update_available), checker.RemoteVersion), title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        ' The setup is saved in the data folder under the last segment of its address's path.
        Dim setup As String = IO.Path.Combine(CPath.Path_data, IO.Path.GetFileName(checker.SetupUri.LocalPath))
        Try
            Using client As New Net.WebClient
                client.DownloadFile(checker.SetupUri, setup)
            End Using
            ' Set only after the download has completed, so a failed download leaves no request
            ' behind.
            m_programUpdater = setup
        Catch ex As Exception
            MessageBox.Show(owner, _SID(SID.ERROR_update_download_failed) & If(showDebugInfos, vbCrLf & ex.Message, ""), title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Shared Function isProgramUpdateRequested() As Boolean
        Return m_programUpdater <> ""
    End Function

    Public Shared Sub clearProgramUpdateRequest()
        m_programUpdater = ""
    End Sub

    ''' <summary>The downloaded setup, run when the program closes.</summary>
    Public Shared Function programUpdater() As String
        Return m_programUpdater
    End Function
End Class
