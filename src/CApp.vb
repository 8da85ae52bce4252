''' <summary>The program's name and version, and whether it is the active application.</summary>
Public Module CApp
    Public appActivated As Boolean

    Public Function getAppName() As String
        Return My.Application.Info.Title
    End Function

    Public Function getAppVersion() As String
        Return My.Application.Info.Version.ToString(3)
    End Function

    Public Sub enableTLS12()
        Net.ServicePointManager.SecurityProtocol = Net.ServicePointManager.SecurityProtocol Or Net.SecurityProtocolType.Tls12
    End Sub
End Module
