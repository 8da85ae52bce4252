Imports System.IO

''' <summary>
''' Captions: every control with a numeric Tag is known under "&lt;form tag&gt;.&lt;control tag&gt;"
''' (its tool tip under the same key and ".tip"). The English texts are registered first; a language
''' file then overwrites them.
''' </summary>
Public Module modTranslation
    ''' <summary>
    ''' Maps keys such as "3.17" (form tag 3, control tag 17) to texts.
    ''' update_all_captions_from_current_lngFile can swap in a new dictionary, so callers should
    ''' read this field again rather than keep a reference to the old one.
    ''' </summary>
    Public captionTable As New SortedDictionary(Of String, String)
    ''' <summary>
    ''' Starts as Nothing; update_all_captions_from_current_lngFile only resets to English when it
    ''' has been set.
    ''' </summary>
    Public captionTable_english As SortedDictionary(Of String, String)
    Public string_table_initialized As Boolean
    ''' <summary>
    ''' Read from the settings once, when the module is first touched; changing the setting later
    ''' has no effect until the next start.
    ''' </summary>
    Public translationToolActive As Boolean = mySettings.read_bool("Language", "TranslationTool", False)
    Public myFormTranslationTool As FormTranslationTool

    Public Function getCaption(ByVal key As String) As String
        Dim text As String = Nothing
        ' An unknown or Nothing key yields "", never Nothing, so a missing entry shows as an empty
        ' caption.
        If key IsNot Nothing AndAlso captionTable.TryGetValue(key, text) Then Return text
        Return ""
    End Function

    Public Function getCaption_p1(ByVal key As String, ByVal p1 As Object) As String
        ' The text must hold {0} for the value to appear. A stray brace or a {1} in a translated
        ' text makes String.Format throw FormatException.
        Return String.Format(getCaption(key), p1)
    End Function

    Private Function captionKey(ByVal formTag As String, ByVal tag As Object) As String
        ' Only numeric tags give keys. Tag 17 or "17" on form "3" gives "3.17"; a tag of "k12", ""
        ' or Nothing gives Nothing, and that control is skipped.
        If tag Is Nothing OrElse Not IsNumeric(tag) Then Return Nothing
        Return formTag & "." & CStr(tag)
    End Function

    ''' <summary>The child controls, less the windows inside an MDI area, whose captions are their own.</summary>
    Private Function ownControls(ByVal container As Control) As IEnumerable(Of Control)
        ' MDI child windows are left out, so their controls are not registered under the parent
        ' form's tag.
        Return container.Controls.Cast(Of Control).Where(Function(c) Not TypeOf c Is MdiClient)
    End Function

    ''' <summary>
    ''' Stores the Text each control shows at this moment, so it records English only while no
    ''' language file has been applied. When two controls share a tag, the one visited last wins. A
    ''' tool tip is stored only when it is non-empty.
    ''' </summary>
    Public Sub registerCaptions_form(ByVal container As Control, ByVal toolTip As ToolTip, ByVal formTag As String)
        For Each c As Control In ownControls(container)
            Dim key As String = captionKey(formTag, c.Tag)
            If key IsNot Nothing Then
                captionTable(key) = c.Text
                If toolTip IsNot Nothing AndAlso toolTip.GetToolTip(c) <> "" Then captionTable(key & ".tip") = toolTip.GetToolTip(c)
            End If
            ' Tool strip items are not child controls, so they are walked through their own Items
            ' collections.
            If TypeOf c Is ToolStrip Then registerCaptions_toolStrip(formTag, CType(c, ToolStrip))
            If TypeOf c Is ListView Then
                For Each column As ColumnHeader In CType(c, ListView).Columns
                    key = captionKey(formTag, column.Tag)
                    If key IsNot Nothing Then captionTable(key) = column.Text
                Next
            End If
            ' Recursion reaches controls nested in panels and group boxes, all under the same form
            ' tag.
            registerCaptions_form(c, toolTip, formTag)
        Next
    End Sub

    Public Sub registerCaptions_toolStrip(ByVal formTag As String, ByVal strip As ToolStrip)
        registerToolStripItems(formTag, strip.Items)
    End Sub

    Private Sub registerToolStripItems(ByVal formTag As String, ByVal items As ToolStripItemCollection)
        For Each item As ToolStripItem In items
            Dim key As String = captionKey(formTag, item.Tag)
            If key IsNot Nothing Then
                captionTable(key) = item.Text
                If item.ToolTipText <> "" Then captionTable(key & ".tip") = item.ToolTipText
            End If
            ' Descends into drop-downs, so menu items at any depth are registered.
            If TypeOf item Is ToolStripDropDownItem Then registerToolStripItems(formTag, CType(item, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

    Public Sub setCaptions_form(ByVal form As Control, ByVal toolTip As ToolTip)
        ' A form with no Tag gives keys that begin with a bare dot, such as ".17".
        setCaptions_controls(form, toolTip, CStr(form.Tag))
    End Sub

    Private Sub setCaptions_controls(ByVal container As Control, ByVal toolTip As ToolTip, ByVal formTag As String)
        For Each c As Control In ownControls(container)
            Dim key As String = captionKey(formTag, c.Tag)
            If key IsNot Nothing Then
                ' Only keys present in the table overwrite a control's text; any other control
                ' keeps its designer text.
                If captionTable.ContainsKey(key) Then c.Text = captionTable(key)
                ' A tool tip is set only when a ".tip" key exists, so tips without an entry stay
                ' as they are.
                If toolTip IsNot Nothing AndAlso captionTable.ContainsKey(key & ".tip") Then toolTip.SetToolTip(c, captionTable(key & ".tip"))
            End If
            If TypeOf c Is ToolStrip Then setCaptions_toolstrip(CType(c, ToolStrip), formTag)
            If TypeOf c Is ListView Then
                For Each column As ColumnHeader In CType(c, ListView).Columns
                    key = captionKey(formTag, column.Tag)
                    If key IsNot Nothing AndAlso captionTable.ContainsKey(key) Then column.Text = captionTable(key)
                Next
            End If
            setCaptions_controls(c, toolTip, formTag)
        Next
    End Sub

    Public Sub setCaptions_toolstrip(ByVal strip As ToolStrip, ByVal formTag As String)
        setToolStripItems(strip.Items, formTag)
    End Sub

    Private Sub setToolStripItems(ByVal items As ToolStripItemCollection, ByVal formTag As String)
        For Each item As ToolStripItem In items
            Dim key As String = captionKey(formTag, item.Tag)
            If key IsNot Nothing Then
                If captionTable.ContainsKey(key) Then item.Text = captionTable(key)
                If captionTable.ContainsKey(key & ".tip") Then item.ToolTipText = captionTable(key & ".tip")
            End If
            If TypeOf item Is ToolStripDropDownItem Then setToolStripItems(CType(item, ToolStripDropDownItem).DropDownItems, formTag)
        Next
    End Sub

    ''' <summary>Each node whose Name is a known key shows that key's text.</summary>
    Public Sub tv_updateCaptions(ByVal treeView As TreeView)
        tv_updateNodes(treeView.Nodes)
    End Sub

    Private Sub tv_updateNodes(ByVal nodes As TreeNodeCollection)
        For Each node As TreeNode In nodes
            ' Tree nodes are matched by their Name rather than their Tag, so a node's Name must be
            ' the full key, such as "3.17".
            If captionTable.ContainsKey(node.Name) Then node.Text = captionTable(node.Name)
            tv_updateNodes(node.Nodes)
        Next
    End Sub

    ''' <summary>Registers the captions of the main window, every page and every dialog.</summary>
    Public Sub registerAllCaptions()
        myForm1.registerCaptions()
        ' Every page and myForm1 must already exist; a Nothing entry in this array throws
        ' NullReferenceException.
        For Each page As FormPage In New FormPage() {myFormStartPage, myFormMemory, myFormLinkList, myFormAlertList, myFormTaskdefs, myFormConnection, myFormAppSettings}
            page.registerCaptions()
        Next
        myFormReaderSettings.registerCaptions()
        ' These dialogs are created only to read their designer captions and are disposed at once.
        Using f As New FormOptions
            f.registerCaptions()
        End Using
        Using f As New FormFirmwareUpdate
            f.registerCaptions()
        End Using
        Using f As New FormBarcodeCustomConfig
            f.registerCaptions()
        End Using
    End Sub

#Region "Language files"
    ''' <summary>The first line of every language file.</summary>
    Public ReadOnly Property lng_file_header As String
        Get
            ' Built from the application title, so changing the title makes every existing
            ' language file fail the header check.
            Return "; " & My.Application.Info.Title & " language file"
        End Get
    End Property

    Public Function is_lng_file_header_ok(ByVal fileName As String) As Boolean
        Try
            Using r As New StreamReader(fileName)
                ' An empty file gives a Nothing first line, which compares as not equal. Case and
                ' surrounding blanks are ignored.
                Return String.Equals(r.ReadLine()?.Trim, lng_file_header, StringComparison.OrdinalIgnoreCase)
            End Using
        Catch ex As Exception
            ' Any read error, such as a missing or locked file, counts as a bad header.
            Return False
        End Try
    End Function

    ''' <summary>The chosen language file, or "" for English.</summary>
    Public Property currentLngFile As String
        Get
            Return mySettings.read_str("Language", "File", "")
        End Get
        Set(ByVal value As String)
            ' Only the file name is stored; read_lng_file joins it to myPath.Path_language.
            mySettings.write_str("Language", "File", value)
        End Set
    End Property

    ''' <summary>The key=text lines of the chosen language file; none when it is missing or not one.</summary>
    Private Function read_lng_file() As Dictionary(Of String, String)
        Dim entries As New Dictionary(Of String, String)
        Dim fileName As String = Path.Combine(myPath.Path_language, currentLngFile)
        ' An empty name means English, so no entries are returned and the registered texts stay in
        ' place.
        If currentLngFile = "" OrElse Not File.Exists(fileName) OrElse Not is_lng_file_header_ok(fileName) Then Return entries
        ' Skip(1) drops the header line. Each line is split at its first "="; a line that has no
        ' "=" or starts with one is ignored. The value is not trimmed, and each literal \n becomes
        ' a line break. For example, "3.17 = Save\nall" gives the key "3.17" and the value "
        ' Save", a line break, then "all". A repeated key keeps the last value.
        For Each line As String In File.ReadAllLines(fileName).Skip(1)
            Dim i As Integer = line.IndexOf("="c)
            If i > 0 Then entries(line.Substring(0, i).Trim) = line.Substring(i + 1).Replace("\n", vbCrLf)
        Next
        Return entries
    End Function

    ''' <summary>Writes to the log each key of the chosen language file that the program does not know.</summary>
    Public Sub log_errors_selected_lng_file()
        ' update_all_captions_from_current_lngFile adds every key of the file to captionTable. Run
        ' after it, this logs nothing, so it must come before that call.
        For Each key As String In read_lng_file().Keys
            If Not captionTable.ContainsKey(key) Then myLogFile.Log(String.Format("{0}: unknown key {1}", currentLngFile, key))
        Next
    End Sub

    ''' <summary>English texts overwritten by the chosen language file, then shown by every open form.</summary>
    Public Sub update_all_captions_from_current_lngFile()
        ' With no English copy, the current table is kept. Switching back to "" then leaves the
        ' texts of the previous language.
        If captionTable_english IsNot Nothing Then captionTable = New SortedDictionary(Of String, String)(captionTable_english)
        For Each entry In read_lng_file()
            captionTable(entry.Key) = entry.Value
        Next
        ' ToList takes a snapshot, so forms that open or close while captions are set do not
        ' disturb the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' Only forms with a public, parameterless setCaptions method are refreshed; other
            ' forms are skipped without notice. An exception thrown inside that method arrives
            ' wrapped in TargetInvocationException.
            Dim m As Reflection.MethodInfo = f.GetType.GetMethod("setCaptions", Type.EmptyTypes)
            If m IsNot Nothing Then m.Invoke(f, Nothing)
        Next
    End Sub
#End Region

#Region "Translation tool"
    ''' <summary>
    ''' Calling this twice on the same control adds the handlers twice, so each mouse event reaches
    ''' the tool twice.
    ''' </summary>
    Public Sub addTranslationMouseHandlers(ByVal control As Control)
        AddHandler control.MouseEnter, AddressOf translation_MouseEnter
        AddHandler control.MouseLeave, AddressOf translation_MouseLeave
        For Each c As Control In control.Controls
            addTranslationMouseHandlers(c)
        Next
        If TypeOf control Is ToolStrip Then addTranslationMouseHandlers_toolStrip(CType(control, ToolStrip))
    End Sub

    Public Sub addTranslationMouseHandlers_toolStrip(ByVal strip As ToolStrip)
        addTranslationMouseHandlers_items(strip.Items)
    End Sub

    Private Sub addTranslationMouseHandlers_items(ByVal items As ToolStripItemCollection)
        For Each item As ToolStripItem In items
            AddHandler item.MouseEnter, AddressOf translation_MouseEnter
            AddHandler item.MouseLeave, AddressOf translation_MouseLeave
            If TypeOf item Is ToolStripDropDownItem Then addTranslationMouseHandlers_items(CType(item, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

    ''' <summary>The caption key of a control or strip item: "k" tags name it directly.</summary>
    Public Function getTranslationKey(ByVal sender As Object) As String
        Dim tag As Object = Nothing
        Dim form As Form = Nothing
        If TypeOf sender Is Control Then
            tag = CType(sender, Control).Tag
            form = CType(sender, Control).FindForm
        ElseIf TypeOf sender Is ToolStripItem Then
            Dim item As ToolStripItem = CType(sender, ToolStripItem)
            tag = item.Tag
            Dim strip As ToolStrip = item.GetCurrentParent
            ' Climbs from a submenu to its owner item's strip until it reaches a strip that is not
            ' a drop-down. For example, an item in the File menu reaches the main menu strip,
            ' whose form then supplies the tag.
            Do While TypeOf strip Is ToolStripDropDown
                Dim dropDown As ToolStripDropDown = CType(strip, ToolStripDropDown)
                If dropDown.OwnerItem IsNot Nothing Then
                    strip = dropDown.OwnerItem.GetCurrentParent
                ElseIf TypeOf dropDown Is ContextMenuStrip AndAlso CType(dropDown, ContextMenuStrip).SourceControl IsNot Nothing Then
                    form = CType(dropDown, ContextMenuStrip).SourceControl.FindForm
                    Exit Do
                Else
                    Exit Do
                End If
            Loop
            If form Is Nothing AndAlso strip IsNot Nothing Then form = strip.FindForm
        End If
        Dim s As String = If(tag Is Nothing, "", CStr(tag))
        ' A tag of "kabout.title" gives "about.title" whatever the form. "k" alone is too short,
        ' falls through, and yields Nothing because it is not numeric.
        If s.Length > 1 AndAlso s.StartsWith("k", StringComparison.OrdinalIgnoreCase) Then Return s.Substring(1)
        If form Is Nothing Then Return Nothing
        Return captionKey(CStr(form.Tag), tag)
    End Function

    Private Sub translation_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing is tracked while the translation tool is closed.
        If myFormTranslationTool Is Nothing Then Return
        Dim key As String = getTranslationKey(sender)
        ' A control without a key clears the tool's display, so it does not go on showing the
        ' previous control's key.
        If key Is Nothing Then myFormTranslationTool.trackClear() Else myFormTranslationTool.trackKey(key)
    End Sub

    Private Sub translation_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        If myFormTranslationTool IsNot Nothing Then myFormTranslationTool.trackClear()
    End Sub
#End Region
End Module
