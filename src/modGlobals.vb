''' <summary>
''' The program's shared objects. Those that the main window reads in its Load exist from the start;
''' the windows and lists are set where the program creates them.
''' </summary>
Public Module modGlobals
    Public myBroadCaster As New CBroadCaster
    Public mySettings As New CSettings
    Public myAppSettings As New CAppSettings
    Public myPath As New CPath
    Public myLogFile As New CLogFile

    Public myForm1 As Form1
    Public myFormReaderSettings As FormReaderSettings
    Public myFormFirmwareUpdate As FormFirmwareUpdate
    Public myFormAlertList As FormAlertList
    Public myFormLinkList As FormLinkList
    Public myFormMemory As FormMemory
    Public myFormStartPage As FormStartPage
    Public myFormConnection As FormConnection
    Public myFormAppSettings As FormAppSettings
    Public myFormTaskdefs As FormTaskDefs

    Public myStatusBar As CStatusBar
    Public mySerialMonitor As New CSerialMonitor
    Public myExportFile As New CExportFile
    Public myAlertList As CAlertList
    Public myLinkList As CLinkList
    Public myTaskProject As New CTaskProject
    Private m_progress As FormProgress

    ''' <summary>The progress window, made when it is first shown.</summary>
    Public ReadOnly Property myProgress As FormProgress
        Get
            If m_progress Is Nothing Then m_progress = New FormProgress
            Return m_progress
        End Get
    End Property

    Public myImageList16 As ImageList
    Public myImageList48 As ImageList
    Public myImageList128 As ImageList

    ''' <summary>End colour of the firmware-update header gradient.</summary>
    Public colorPriretra As Color = Color.FromArgb(0, 84, 147)
End Module
