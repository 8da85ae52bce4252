''' <summary>Data the program holds, which reports unsaved changes when the program closes.</summary>
Public MustInherit Class CDataList
    Protected m_changed As Boolean

    Public Function needsToBeSaved() As Boolean
        Return m_changed
    End Function
End Class

''' <summary>The alert list the program holds.</summary>
Public Class CAlertList
    Inherits CDataList
End Class

''' <summary>The link list (tag numbers and visual ids) the program holds.</summary>
Public Class CLinkList
    Inherits CDataList
End Class

''' <summary>A task project: a text file that starts with the program's task-project header.</summary>
Public Class CTaskProject
    Inherits CDataList

    Public ReadOnly Property fileHeader As String
        Get
            Return "; " & My.Application.Info.Title & " task project"
        End Get
    End Property

    Public Property FileName As String = ""
    Public Property Lines As New List(Of String)

    ''' <summary>0 when the file starts with the task-project header, 1 when it does not, -1 when it cannot be read.</summary>
    Public Shared Function check_fileHeader_taskProject(ByVal fileName As String) As Integer
        Try
            Using r As New IO.StreamReader(fileName)
                Return If(r.ReadLine = New CTaskProject().fileHeader, 0, 1)
            End Using
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Function load(ByVal fileName As String) As Boolean
        If check_fileHeader_taskProject(fileName) <> 0 Then Return False
        Me.FileName = fileName
        Lines = IO.File.ReadAllLines(fileName).Skip(1).ToList
        m_changed = False
        Return True
    End Function
End Class
