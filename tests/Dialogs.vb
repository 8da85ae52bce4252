''' <summary>Answers the next message box the program shows, as a user would.</summary>
Public Module Dialogs
    Public ReadOnly seen As New List(Of String)

    Public Sub AnswerNext(ByVal answer As DialogResult)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Modal AndAlso f.GetType.Name.Contains("MessageBox") Then
                                       seen.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                       t.Stop()
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub
End Module
