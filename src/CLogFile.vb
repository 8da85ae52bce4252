''' <summary>The program's text log in the user's data folder.</summary>
Public Class CLogFile
    Public ReadOnly Property Filename As String
        Get
            Return IO.Path.Combine(CPath.Path_data, My.Application.Info.Title & ".log")
        End Get
    End Property

    Public Sub Log(ByVal text As String)
        ' Each call opens the file, appends one line stamped with local time in 24-hour form, and
        ' closes it. The first call creates the file.
        IO.File.AppendAllText(Filename, String.Format("{0:yyyy-MM-dd HH:mm:ss} {1}{2}", Now, text, Environment.NewLine))
    End Sub

    Public Sub Log_ex(ByVal ex As Exception)
        Log(ex.GetType.Name & ": " & ex.Message)
    End Sub
End Class
