''' <summary>
''' The program's feature flags, kept in the ini file. A new ini has tasks, task data, test
''' functions and joined data off and the program-update check on.
''' </summary>
Public Class CAppSettings
    ''' <summary>Tag-number formats; 999 takes the reader's own download format.</summary>
    Public Enum enumEidFormats
        ISO_15 = 0
        ISO_COUNTRY_SPACE = 1
        FULL_22 = 2
        HEX = 3
        READER_FORMAT = 999
    End Enum

    Public Property FeatureTasksEnabled As Boolean
        Get
            Return mySettings.read_bool("Features", "Tasks", False)
        End Get
        Set(ByVal value As Boolean)
            mySettings.write_bool("Features", "Tasks", value)
        End Set
    End Property

    Public ReadOnly Property todo_enableFeatureTaskData As Boolean
        Get
            Return mySettings.read_bool("Features", "TaskData", False)
        End Get
    End Property

    Public ReadOnly Property myTestFunctionsEnabled As Boolean
        Get
            Return mySettings.read_bool("Features", "TestFunctions", False)
        End Get
    End Property

    Public ReadOnly Property hasFeatureCheckForProgramUpdate As Boolean
        Get
            Return mySettings.read_bool("Features", "ProgramUpdateCheck", True)
        End Get
    End Property

    Public ReadOnly Property hasFeatureJoinedData As Boolean
        Get
            Return mySettings.read_bool("Features", "JoinedData", False)
        End Get
    End Property
End Class
