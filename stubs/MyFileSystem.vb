' Stand-in for My.Computer.FileSystem: under Mono, CopyFile with UIOption throws
' DirectoryNotFoundException for a plain file, so My.Computer.FileSystem gives this class, which
' copies without the Windows shell's dialogs (an existing file is overwritten) and hands the other
' members the program calls on to Microsoft.VisualBasic.FileIO.FileSystem.
Imports Microsoft.VisualBasic.FileIO

Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly m_fileSystem As New MyFileSystem

        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                Return m_fileSystem
            End Get
        End Property
    End Class

    Friend Class MyFileSystem
        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption, ByVal onUserCancel As UICancelOption)
            IO.File.Copy(sourceFileName, destinationFileName, True)
        End Sub

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return FileIO.FileSystem.DirectoryExists(directory)
        End Function

        Public Sub CreateDirectory(ByVal directory As String)
            FileIO.FileSystem.CreateDirectory(directory)
        End Sub

        Public Function GetFileInfo(ByVal file As String) As IO.FileInfo
            Return FileIO.FileSystem.GetFileInfo(file)
        End Function
    End Class
End Namespace
