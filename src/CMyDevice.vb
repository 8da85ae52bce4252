Imports System.IO

''' <summary>The reader as a USB device of this machine.</summary>
Public Class CMyDevice
    ''' <summary>
    ''' Finds the reader's USB serial port: the link's port when present, else the first USB serial
    ''' port; its name is the device's name under /dev/serial/by-id. OK, or err_SystemError when none.
    ''' </summary>
    Public Shared Function checkUsbConnected(ByRef portName As String, ByRef friendlyName As String) As Integer
        scanComPorts()
        Dim usbPorts As List(Of String) = comPorts.Where(Function(p) p.Contains("ttyACM") OrElse p.Contains("ttyUSB")).ToList
        If usbPorts.Count = 0 Then Return ERRCODES.err_SystemError
        portName = If(usbPorts.Contains(MyConnectionSettings.Portname), MyConnectionSettings.Portname, usbPorts(0))
        friendlyName = Path.GetFileName(portName)
        Const byId As String = "/dev/serial/by-id"
        If Directory.Exists(byId) Then
            For Each link As String In Directory.GetFiles(byId)
                If Path.GetFileName(runProgram("readlink", "-f " & link).Trim) = Path.GetFileName(portName) Then friendlyName = Path.GetFileName(link)
            Next
        End If
        Return ERRCODES.OK
    End Function
End Class

''' <summary>The reader's drive in drive mode.</summary>
Public Class RemovableDrive
    ''' <summary>Unmounts the drive, so the reader can take its files; True on success.</summary>
    Public Shared Function EjectDrive(ByVal driveName As String) As Boolean
        Try
            Using p As Process = Process.Start(New ProcessStartInfo("umount", """" & driveName & """") With {.UseShellExecute = False})
                p.WaitForExit()
                Return p.ExitCode = 0
            End Using
        Catch ex As Exception
            myLogFile.Log_ex(ex)
            Return False
        End Try
    End Function
End Class

Public Module modFirmwareUpdate
    ''' <summary>Runs a program, waits for it and returns what it wrote.</summary>
    Public Function runProgram(ByVal fileName As String, ByVal arguments As String) As String
        Dim psi As New ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(psi)
            Dim errorOutput = p.StandardError.ReadToEndAsync
            Dim output As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Return output & errorOutput.Result
        End Using
    End Function

    ''' <summary>Runs an update program and returns its output, or the reason it could not run.</summary>
    Public Function startExternalUpdate(ByVal fileName As String) As String
        Try
            Return runProgram(fileName, "")
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Shows the connected reader's identity and its modules' versions.</summary>
    Public Sub showMyDevice()
        Dim sb As New Text.StringBuilder
        With myReaderVersion
            sb.AppendLine(.ReaderModelName & "  " & .SerialNumber(True))
            sb.AppendLine("Firmware " & .FirmwareVersion(True))
            sb.AppendLine("Bluetooth " & myReaderSettings.BluetoothVersion & "  " & myReaderSettings.BluetoothAddress)
            sb.AppendLine("WLAN " & myReaderSettings.WlanVersion & "  " & myReaderSettings.WlanMAcAddress)
        End With
        MsgBox(sb.ToString, MsgBoxStyle.Information, getAppName())
    End Sub
End Module
