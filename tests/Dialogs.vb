''' <summary>Answers the next message box the program shows, as a user would.</summary>
Public Module Dialogs
    Public ReadOnly seen As New List(Of String)

    Public Sub AnswerNext(ByVal answer As DialogResult)
        WhenShown(Of Form)(Sub(f)
                               seen.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                               f.DialogResult = answer
                           End Sub, "MessageBoxForm")
    End Sub
End Module

Public Module ModalWindows
    ''' <summary>Runs the action on the next modal window of the type, as a user working in it would.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal typeName As String = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso (typeName Is Nothing OrElse x.GetType.Name = typeName))
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   action(f)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Types the file name into the next file dialog and confirms it.</summary>
    Public Sub AnswerFileDialog(ByVal fileName As String)
        WhenShown(Of Form)(Sub(f)
                               Dim all = allControls(f)
                               all.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                               all.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                           End Sub, "DialogForm")
    End Sub

    Public Function allControls(ByVal c As Control) As List(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(allControls(x))).ToList
    End Function
End Module
