Imports System.IO

''' <summary>
''' An update file in the firmware-update folder. Its name says what it updates and carries the
''' version: "reader_&lt;version&gt;.&lt;ext&gt;", "bluetooth_&lt;version&gt;.&lt;ext&gt;" or
''' "wlan_&lt;version&gt;.&lt;ext&gt;", e.g. "reader_v2.20.bin". An ".exe" file is an update program
''' that runs by itself.
''' </summary>
Public Class CUpdateFile
    Private ReadOnly m_file As FileInfo

    Public Sub New(ByVal fullFilename As String)
        m_file = New FileInfo(fullFilename)
    End Sub

    Public ReadOnly Property FullFilename As String
        Get
            Return m_file.FullName
        End Get
    End Property

    Public ReadOnly Property FileName As String
        Get
            Return m_file.Name
        End Get
    End Property

    ''' <summary>The extension, e.g. ".bin".</summary>
    Public ReadOnly Property FileType As String
        Get
            Return m_file.Extension
        End Get
    End Property

    Public ReadOnly Property VersionString As String
        Get
            Dim name As String = Path.GetFileNameWithoutExtension(m_file.Name)
            Return name.Substring(name.IndexOf("_"c) + 1)
        End Get
    End Property

    ''' <summary>What the file selection lists: version and file name.</summary>
    Public Overrides Function ToString() As String
        Return VersionString & "   (" & FileName & ")"
    End Function

    Private Function sortVersion() As Version
        Dim v As Version = Nothing
        Version.TryParse(VersionString.TrimStart("v"c, "V"c), v)
        Return If(v, New Version(0, 0))
    End Function

    ''' <summary>The target's files, newest version first: the first is the default.</summary>
    Private Shared Function getUpdateFiles(ByVal prefix As String) As List(Of CUpdateFile)
        Return New DirectoryInfo(myPath.Path_fwUpdates).GetFiles(prefix & "_*").
            Select(Function(f) New CUpdateFile(f.FullName)).
            OrderByDescending(Function(u) u.sortVersion).ThenByDescending(Function(u) u.VersionString).ToList
    End Function

    Public Shared Function getUpdateFiles_reader() As List(Of CUpdateFile)
        Return getUpdateFiles("reader")
    End Function

    Public Shared Function getUpdateFiles_bluetooth() As List(Of CUpdateFile)
        Return getUpdateFiles("bluetooth")
    End Function

    Public Shared Function getUpdateFiles_wlan() As List(Of CUpdateFile)
        Return getUpdateFiles("wlan")
    End Function

    Public Shared Sub countUpdateFiles(ByRef readerCount As Integer, ByRef bluetoothCount As Integer, ByRef wlanCount As Integer)
        readerCount = getUpdateFiles_reader.Count
        bluetoothCount = getUpdateFiles_bluetooth.Count
        wlanCount = getUpdateFiles_wlan.Count
    End Sub

    ''' <summary>The folder on the reader's drive that takes the target's update, ending in a separator.</summary>
    Public Shared Function makeDestFilepath(ByVal driveName As String, ByVal target As CDleMachine.UpdateTargetConstants) As String
        Dim folder As String = Path.Combine(driveName, "update")
        Select Case target
            Case CDleMachine.UpdateTargetConstants.BLUETOOTH : folder = Path.Combine(folder, "bluetooth")
            Case CDleMachine.UpdateTargetConstants.WLAN : folder = Path.Combine(folder, "wlan")
        End Select
        Return folder & Path.DirectorySeparatorChar
    End Function
End Class
