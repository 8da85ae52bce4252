''' <summary>
''' These tests write language files into the language folder and set the global caption tables and
''' currentLngFile directly, clearing currentLngFile afterwards. One test checks that a file with a
''' wrong header is refused and leaves the captions alone; the other checks that only keys missing
''' from the caption table are logged.
''' </summary>
Public Class TranslationTests
    Public Sub New()
        TestEnv.Init()
    End Sub

    Private Function writeLng(name As String, ParamArray lines As String()) As String
        Dim file As String = Path.Combine(myPath.Path_language, name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    <Fact>
    Public Sub FileWithAnotherHeaderIsRefused()
        Dim file As String = writeLng("wrong.lng", "; some other file", "99.5=Falsch")
        Assert.False(is_lng_file_header_ok(file))
        captionTable = New SortedDictionary(Of String, String) From {{"99.5", "Hello"}}
        captionTable_english = New SortedDictionary(Of String, String)(captionTable)
        currentLngFile = "wrong.lng"
        ' Loading the refused file must leave the caption "Hello" and not take "Falsch".
        update_all_captions_from_current_lngFile()
        Assert.Equal("Hello", getCaption("99.5"))
        currentLngFile = ""
    End Sub

    <Fact>
    Public Sub UnknownKeysOfTheLanguageFileAreLogged()
        ' The expected header comes first, so the file is accepted and its keys are checked.
        writeLng("unknown.lng", lng_file_header, "99.5=Hallo", "99.777=Niemand")
        captionTable = New SortedDictionary(Of String, String) From {{"99.5", "Hello"}}
        currentLngFile = "unknown.lng"
        log_errors_selected_lng_file()
        currentLngFile = ""
        Dim log As String = IO.File.ReadAllText(myLogFile.Filename)
        Assert.Contains("unknown key 99.777", log)
        ' Key 99.5 is known, so it must not be logged, and the line end keeps a longer key that
        ' starts with 99.5 from matching.
        Assert.DoesNotContain("unknown key 99.5" & vbLf, log)
    End Sub
End Class
