''' <summary>Helpers the windows share: message boxes, tab pages, list and combo boxes, waiting.</summary>
Public Module CGuiHelper
    Public Sub MsgBoxError(ByVal text As String, ByVal code As Integer)
        If code <> 0 Then text = String.Format("{0} ({1})", text, code)
        MsgBox(text, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, getAppName())
    End Sub

    Public Sub MsgBoxError(ByVal stringId As SID, ByVal code As Integer)
        MsgBoxError(_SID(stringId), code)
    End Sub

    Public Sub MsgBoxError_wrong_file_type()
        MsgBoxError(SID.ERROR_wrong_file_type, 0)
    End Sub

    ''' <summary>Shows the tab page in its tab control.</summary>
    Public Sub selectTabPageInTabControl(ByVal tabPage As TabPage)
        CType(tabPage.Parent, TabControl).SelectedTab = tabPage
    End Sub

    Public Sub initLayout_ToolStrip(ByVal toolStrip As ToolStrip)
        With toolStrip
            .GripStyle = ToolStripGripStyle.Hidden
            .ImageScalingSize = New Size(48, 48)
        End With
    End Sub

    ''' <summary>Collapses the tab strip, so the pages are switched only in code.</summary>
    Public Sub tabControl_hideTabs(ByVal tabControl As TabControl)
        With tabControl
            .Appearance = TabAppearance.FlatButtons
            .SizeMode = TabSizeMode.Fixed
            .ItemSize = New Size(0, 1)
        End With
    End Sub

    ''' <summary>Sets Enabled and returns the state it had before.</summary>
    Public Function set_control_enable(ByVal control As Control, ByVal enable As Boolean) As Boolean
        Dim old As Boolean = control.Enabled
        control.Enabled = enable
        Return old
    End Function

    ''' <summary>A hand cursor over the entries of a list box.</summary>
    Public Sub ListBoxMouseMove(ByVal listBox As ListBox, ByVal e As MouseEventArgs)
        Dim i As Integer = listBox.IndexFromPoint(e.Location)
        listBox.Cursor = If(i >= 0, Cursors.Hand, Cursors.Default)
    End Sub

    Public Sub ListBoxMouseLeave(ByVal listBox As ListBox)
        listBox.Cursor = Cursors.Default
    End Sub

    ''' <summary>Binds the items to the combo box and keeps the selected value.</summary>
    Public Sub updateComboBoxDataSource(ByVal comboBox As ComboBox, ByVal items As IList)
        Dim selected As Object = comboBox.SelectedValue
        With comboBox
            .DataSource = items
            .DisplayMember = "Name"
            .ValueMember = "ItemData"
            If selected IsNot Nothing Then .SelectedValue = selected
        End With
    End Sub

    ''' <summary>Pairs of value and caption key, e.g. {0, "6.567.2", 1, "6.567.3"}.</summary>
    Public Function buildListItemsFromStringKeys(ByVal valuesAndKeys As Object()) As ListItem()
        Dim items As New List(Of ListItem)
        For i As Integer = 0 To valuesAndKeys.Length - 2 Step 2
            items.Add(New ListItem(getCaption(CStr(valuesAndKeys(i + 1))), CInt(valuesAndKeys(i))))
        Next
        Return items.ToArray
    End Function

    Public Sub openDialog(ByVal form As Form, ByVal owner As Form)
        form.StartPosition = FormStartPosition.CenterParent
        form.ShowDialog(owner)
    End Sub

    ''' <summary>Gives the MDI area the window's colour; its sunken border is the platform's own.</summary>
    Public Sub removeInnerMdiBorder(ByVal form As Form)
        For Each c As Control In form.Controls
            If TypeOf c Is MdiClient Then c.BackColor = form.BackColor
        Next
    End Sub

    ''' <summary>Non-zero while the Ctrl, Shift or Alt key is down, read from Control.ModifierKeys.</summary>
    Public Function GetAsyncKeyState(ByVal key As Keys) As Integer
        Dim modifier As Keys
        Select Case key
            Case Keys.ControlKey : modifier = Keys.Control
            Case Keys.ShiftKey : modifier = Keys.Shift
            Case Keys.Menu : modifier = Keys.Alt
        End Select
        Return If((Control.ModifierKeys And modifier) <> 0 AndAlso modifier <> 0, &H8000, 0)
    End Function

    Public Sub myDoEvents()
        Application.DoEvents()
    End Sub

    ''' <summary>Waits the given milliseconds while the windows keep working.</summary>
    Public Sub Wait(ByVal milliseconds As Integer)
        Dim t As Long = Environment.TickCount + milliseconds
        Do While Environment.TickCount < t
            myDoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
