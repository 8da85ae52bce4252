''' <summary>
''' Checks that choosing a language file on the settings page re-captions a label from that file's
''' entries.
''' </summary>
Public Class MainWindowPartsTests
    Public Sub New()
        TestEnv.Init()
    End Sub

    <Fact>
    Public Sub LanguageChosenOnTheSettingsPageChangesACaption()
        captionTable = New SortedDictionary(Of String, String)
        registerStrings()
        IO.File.WriteAllLines(Path.Combine(myPath.Path_language, "deutsch.lng"), {lng_file_header, "8.30=Sprache"})
        Using page As New FormAppSettings(MenuID.MID_GOTO_APPSETTINGS)
            page.registerCaptions()
            ' English captions are copied after registerCaptions, before the language switch
            ' overwrites captionTable.
            captionTable_english = New SortedDictionary(Of String, String)(captionTable)
            page.Show()
            Assert.Contains("deutsch.lng", page.ComboBoxLanguage.Items.Cast(Of String))
            page.ComboBoxLanguage.SelectedItem = "deutsch.lng"
            ' Setting SelectedItem in code does not raise SelectionChangeCommitted, so the handler
            ' is invoked directly.
            callPrivate(page, "ComboBoxLanguage_SelectionChangeCommitted", page.ComboBoxLanguage, EventArgs.Empty)
            Assert.Equal("Sprache", page.LabelLanguage.Text)
            Assert.Equal("deutsch.lng", currentLngFile)
            currentLngFile = ""
        End Using
    End Sub
End Class
