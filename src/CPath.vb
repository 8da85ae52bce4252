Imports System.IO

''' <summary>
''' The program's folders, all under the user's data folder and created when missing. The
''' configuration folder is the last one used for reader-settings files and is kept in the ini.
''' </summary>
Public Class CPath
    Public Shared ReadOnly Property Path_data As String
        Get
            Return makeFolder(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), My.Application.Info.Title))
        End Get
    End Property

    Private Shared Function makeFolder(ByVal folder As String) As String
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public ReadOnly Property Path_language As String
        Get
            Return makeFolder(Path.Combine(Path_data, "Language"))
        End Get
    End Property

    Public ReadOnly Property Path_taskDefinitions As String
        Get
            Return makeFolder(Path.Combine(Path_data, "Tasks"))
        End Get
    End Property

    Public ReadOnly Property Path_fwUpdates As String
        Get
            Return makeFolder(Path.Combine(Path_data, "FirmwareUpdates"))
        End Get
    End Property

    Public Property Path_configuration As String
        Get
            Return makeFolder(mySettings.read_str("Path", "Configuration", Path.Combine(Path_data, "Configuration")))
        End Get
        Set(ByVal value As String)
            mySettings.write_str("Path", "Configuration", value)
        End Set
    End Property

    ''' <summary>The file that names the parameters and categories the reader-settings page shows.</summary>
    Public Function get_fileName_showInSettings() As String
        Return "ShowInSettings.cfg"
    End Function

    Public Function get_fullFileName_showInSettings() As String
        Return Path.Combine(Path_data, get_fileName_showInSettings())
    End Function


    ''' <summary>Model, serial number and date, e.g. "APR500_00123456_20261215.alSettings".</summary>
    Public Function getNewFileName_readerSettings(ByVal readerVersion As ReaderVersion) As String
        Return String.Format("{0}_{1}_{2:yyyyMMdd}.alSettings", readerVersion.ReaderModelName, readerVersion.SerialNumber(False), Now)
    End Function
End Class
