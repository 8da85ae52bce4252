Imports System.IO

''' <summary>
''' The user's settings: an ini file named after the assembly title in the user's data folder, read
''' when the object is made and written by Save.
''' </summary>
Public Class CSettings
    ''' <summary>
    ''' Section names map to key/value tables, and both levels ignore case. "[window]" and
    ''' "[Window]" fill the same section, and "left" reads the same entry as "Left".
    ''' </summary>
    Private ReadOnly m_sections As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly m_iniFileName As String

    Public Sub New()
        ' The path is fixed here. `Save` always writes back to this same file.
        m_iniFileName = Path.Combine(CPath.Path_data, My.Application.Info.Title & ".ini")
        ' With no file, every section starts empty, so each read returns its default until a value
        ' is written.
        If Not File.Exists(m_iniFileName) Then Return
        Dim section As Dictionary(Of String, String) = Nothing
        ' Lines are trimmed before parsing, so indented headers and keys are accepted. Lines
        ' before the first header are skipped because `section` is still Nothing, and so are lines
        ' that are neither a header nor contain "=".
        For Each line As String In File.ReadAllLines(m_iniFileName)
            line = line.Trim
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                ' A header such as "[Export]" selects the section "Export", creating it if needed.
                ' A header repeated later in the file adds to the same table.
                section = getSection(line.Substring(1, line.Length - 2))
            ElseIf section IsNot Nothing AndAlso line.Contains("=") Then
                Dim i As Integer = line.IndexOf("="c)
                ' Only the first "=" splits the line, so "Sep==" stores key "Sep" with value "=".
                ' The key is trimmed but the value keeps its leading spaces: "Left = 10" stores "
                ' 10". A repeated key keeps its last value.
                section(line.Substring(0, i).Trim) = line.Substring(i + 1)
            End If
        Next
    End Sub

    Public ReadOnly Property IniFileName As String
        Get
            Return m_iniFileName
        End Get
    End Property

    ''' <summary>
    ''' The section is created on first use, so `write_str` never has to check for it. `read_str`
    ''' uses TryGetValue instead, so reading does not add empty sections that `Save` would then
    ''' write out.
    ''' </summary>
    Private Function getSection(ByVal name As String) As Dictionary(Of String, String)
        If Not m_sections.ContainsKey(name) Then
            m_sections(name) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        End If
        Return m_sections(name)
    End Function

    Public Function read_str(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim s As Dictionary(Of String, String) = Nothing
        Dim value As String = Nothing
        ' A missing section or key gives `defaultValue`. A key that is present but empty returns
        ' "", not the default.
        If m_sections.TryGetValue(section, s) AndAlso s.TryGetValue(key, value) Then
            Return value
        End If
        Return defaultValue
    End Function

    Public Sub write_str(ByVal section As String, ByVal key As String, ByVal value As String)
        ' This changes only the in-memory tables; nothing reaches the file until `Save`.
        getSection(section)(key) = value
    End Sub

    Public Function read_int(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
        Dim value As Integer
        ' A missing, empty or non-numeric entry falls back to `defaultValue`. Surrounding white
        ' space is accepted, so a stored " 10" reads as 10, while "abc" reads as the default.
        If Integer.TryParse(read_str(section, key, ""), value) Then Return value
        Return defaultValue
    End Function

    Public Function read_bool(ByVal section As String, ByVal key As String, ByVal defaultValue As Boolean) As Boolean
        ' Any non-zero integer reads as True and only 0 reads as False. An entry that is not a
        ' number falls through `read_int` to 1 or 0 taken from `defaultValue`, so "yes" with
        ' default False gives False.
        Return read_int(section, key, If(defaultValue, 1, 0)) <> 0
    End Function

    Public Sub write_bool(ByVal section As String, ByVal key As String, ByVal value As Boolean)
        ' The value is stored as "1" or "0", the form that `read_bool` reads back.
        write_str(section, key, If(value, "1", "0"))
    End Sub

    Public Sub Save()
        ' Passing False overwrites the whole file from the in-memory tables. Lines the constructor
        ' skipped, such as text before the first header or without "=", are not written back.
        Using w As New StreamWriter(m_iniFileName, False)
            For Each section In m_sections
                w.WriteLine("[" & section.Key & "]")
                For Each entry In section.Value
                    ' Entries are written as "key=value" with no padding. A value's leading spaces
                    ' survive the round trip, but trailing spaces are lost to the trim on the next
                    ' load.
                    w.WriteLine(entry.Key & "=" & entry.Value)
                Next
            Next
        End Using
    End Sub

#Region "Main window"
    Public Property MainWindowPosLeft As Integer
        Get
            ' Each window position and size entry reads as -1 when nothing is stored.
            Return read_int("Window", "Left", -1)
        End Get
        Set(ByVal value As Integer)
            write_str("Window", "Left", CStr(value))
        End Set
    End Property

    Public Property MainWindowPosTop As Integer
        Get
            Return read_int("Window", "Top", -1)
        End Get
        Set(ByVal value As Integer)
            write_str("Window", "Top", CStr(value))
        End Set
    End Property

    Public Property MainWindowSizeWidth As Integer
        Get
            Return read_int("Window", "Width", -1)
        End Get
        Set(ByVal value As Integer)
            write_str("Window", "Width", CStr(value))
        End Set
    End Property

    Public Property MainWindowSizeHeight As Integer
        Get
            Return read_int("Window", "Height", -1)
        End Get
        Set(ByVal value As Integer)
            write_str("Window", "Height", CStr(value))
        End Set
    End Property

    Public Property MainWindowState As FormWindowState
        Get
            ' The state is stored as its integer value and reads as Normal when absent.
            Return CType(read_int("Window", "State", FormWindowState.Normal), FormWindowState)
        End Get
        Set(ByVal value As FormWindowState)
            write_str("Window", "State", CStr(CInt(value)))
        End Set
    End Property
#End Region

#Region "Lists and export"
    Public Property RecentTaskDefinitionsFileName As String
        Get
            Return read_str("Tasks", "RecentFile", "")
        End Get
        Set(ByVal value As String)
            write_str("Tasks", "RecentFile", value)
        End Set
    End Property

    Public Property AutoSizeListViewColumns As Integer
        Get
            ' The auto-size flag is stored as an integer and defaults to 1.
            Return read_int("Display", "AutoSizeColumns", 1)
        End Get
        Set(ByVal value As Integer)
            write_str("Display", "AutoSizeColumns", CStr(value))
        End Set
    End Property

    Public Property EidDisplayFormat As Integer
        Get
            Return read_int("Display", "EidFormat", 0)
        End Get
        Set(ByVal value As Integer)
            write_str("Display", "EidFormat", CStr(value))
        End Set
    End Property

    Public Property EidExportFormat As Integer
        Get
            Return read_int("Export", "EidFormat", 0)
        End Get
        Set(ByVal value As Integer)
            write_str("Export", "EidFormat", CStr(value))
        End Set
    End Property

    Public Property ExportColumnHeaderAlertList As Boolean
        Get
            ' The export header flags default to True for the alert, link and memory lists, and to
            ' False for task data.
            Return read_bool("Export", "HeaderAlertList", True)
        End Get
        Set(ByVal value As Boolean)
            write_bool("Export", "HeaderAlertList", value)
        End Set
    End Property

    Public Property ExportColumnHeaderLinkList As Boolean
        Get
            Return read_bool("Export", "HeaderLinkList", True)
        End Get
        Set(ByVal value As Boolean)
            write_bool("Export", "HeaderLinkList", value)
        End Set
    End Property

    Public Property ExportColumnHeaderMemory As Boolean
        Get
            Return read_bool("Export", "HeaderMemory", True)
        End Get
        Set(ByVal value As Boolean)
            write_bool("Export", "HeaderMemory", value)
        End Set
    End Property

    Public Property ExportColumnHeaderTaskData As Boolean
        Get
            Return read_bool("Export", "HeaderTaskData", False)
        End Get
        Set(ByVal value As Boolean)
            write_bool("Export", "HeaderTaskData", value)
        End Set
    End Property

    Public Property ExportSeparatorAlertList As String
        Get
            ' Each export separator defaults to ",", and the stored text is returned unchanged.
            Return read_str("Export", "SeparatorAlertList", ",")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SeparatorAlertList", value)
        End Set
    End Property

    Public Property ExportSeparatorLinkList As String
        Get
            Return read_str("Export", "SeparatorLinkList", ",")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SeparatorLinkList", value)
        End Set
    End Property

    Public Property ExportSeparatorMemory As String
        Get
            Return read_str("Export", "SeparatorMemory", ",")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SeparatorMemory", value)
        End Set
    End Property

    Public Property ExportSeparatorTaskData As String
        Get
            Return read_str("Export", "SeparatorTaskData", ",")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SeparatorTaskData", value)
        End Set
    End Property

    Public Property ExportItemSequenceAlertList As String
        Get
            Return read_str("Export", "SequenceAlertList", "")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SequenceAlertList", value)
        End Set
    End Property

    Public Property ExportItemSequenceLinkList As String
        Get
            Return read_str("Export", "SequenceLinkList", "")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SequenceLinkList", value)
        End Set
    End Property

    Public Property ExportItemSequenceMemory As String
        Get
            Return read_str("Export", "SequenceMemory", "")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SequenceMemory", value)
        End Set
    End Property

    Public Property ExportPrefixTaskData As String
        Get
            Return read_str("Export", "PrefixTaskData", "")
        End Get
        Set(ByVal value As String)
            write_str("Export", "PrefixTaskData", value)
        End Set
    End Property

    Public Property ExportSuffixTaskData As String
        Get
            Return read_str("Export", "SuffixTaskData", "")
        End Get
        Set(ByVal value As String)
            write_str("Export", "SuffixTaskData", value)
        End Set
    End Property

    Public Property DisplayItemSequenceAlertList As String
        Get
            Return read_str("Display", "SequenceAlertList", "")
        End Get
        Set(ByVal value As String)
            write_str("Display", "SequenceAlertList", value)
        End Set
    End Property

    Public Property DisplayItemSequenceLinkList As String
        Get
            Return read_str("Display", "SequenceLinkList", "")
        End Get
        Set(ByVal value As String)
            write_str("Display", "SequenceLinkList", value)
        End Set
    End Property

    Public Property DisplayItemSequenceMemory As String
        Get
            Return read_str("Display", "SequenceMemory", "")
        End Get
        Set(ByVal value As String)
            write_str("Display", "SequenceMemory", value)
        End Set
    End Property
#End Region

    Public Property ReaderSettingsShowAll As Boolean
        Get
            Return read_bool("ReaderSettings", "ShowAll", False)
        End Get
        Set(ByVal value As Boolean)
            write_bool("ReaderSettings", "ShowAll", value)
        End Set
    End Property

#Region "Program update"
    Public Property ProgramUpdateInterval As CConstants.ProgramUpdateInterval
        Get
            ' The interval is stored as its integer value and reads as Weekly when absent.
            Return CType(read_int("Update", "Interval", CConstants.ProgramUpdateInterval.Weekly), CConstants.ProgramUpdateInterval)
        End Get
        Set(ByVal value As CConstants.ProgramUpdateInterval)
            write_str("Update", "Interval", CStr(CInt(value)))
        End Set
    End Property

    ''' <summary>
    ''' True when the interval has passed since the last good check; never for the interval Never.
    ''' </summary>
    Public Function isProgramUpdateCheckRequired() As Boolean
        ' With the interval Never, no check is ever required, whatever the stored date.
        If ProgramUpdateInterval = CConstants.ProgramUpdateInterval.Never Then Return False
        Dim lastCheck As Date
        ' The date is parsed with the invariant culture to match the "s" text written by
        ' `SetProgramUpdateLastCheck`. A missing or unreadable date makes a check due at once.
        If Not Date.TryParse(read_str("Update", "LastCheck", ""), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, lastCheck) Then
            Return True
        End If
        ' The interval's integer value is used as a number of days. With a value of 7, a check
        ' last done at 10:00 is due again from 10:00 seven days later.
        Return Now >= lastCheck.AddDays(ProgramUpdateInterval)
    End Function

    ''' <summary>Date.MinValue stands for now.</summary>
    Public Sub SetProgramUpdateLastCheck(ByVal lastCheck As Date)
        ' `Date.MinValue` is replaced by the current local time, so callers can pass it to mean
        ' "checked now".
        If lastCheck = Date.MinValue Then lastCheck = Now
        ' The "s" pattern is year-month-day "T" hour:minute:second, independent of the user's
        ' culture, so the parse in `isProgramUpdateCheckRequired` reads it back on any locale.
        write_str("Update", "LastCheck", lastCheck.ToString("s", Globalization.CultureInfo.InvariantCulture))
    End Sub
#End Region
End Class
