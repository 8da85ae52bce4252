' Stand-in for the outside USB device-notification library (USBClassLibrary.USBClass): only the
' members the program calls. It turns WM_DEVICECHANGE arrival and removal messages handed to
' ProcessWindowsMessage into its USBDeviceAttached and USBDeviceRemoved events. This platform sends
' no such messages, so while a window is registered it also watches the machine's serial ports
' (SerialPort.GetPortNames, on a Windows Forms timer about once a second) and raises
' USBDeviceAttached for each port that appears and USBDeviceRemoved for each one that goes; it stops
' when the registration is withdrawn or the window is gone.
Namespace USBClassLibrary
    Public Class USBClass
        Private Const WM_DEVICECHANGE As Integer = &H219
        Private Const DBT_DEVICEARRIVAL As Integer = &H8000
        Private Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004

        Public Class USBDeviceEventArgs
            Inherits EventArgs
            Public Cancel As Boolean
        End Class

        Public Event USBDeviceAttached(ByVal sender As Object, ByVal e As USBDeviceEventArgs)
        Public Event USBDeviceRemoved(ByVal sender As Object, ByVal e As USBDeviceEventArgs)

        Private m_windowHandle As IntPtr
        Private WithEvents m_portWatch As New Timer With {.Interval = 1000}
        Private m_ports As String() = {}

        ''' <summary>Remembers the window that receives the device messages and watches the serial ports for it.</summary>
        Public Function RegisterForDeviceChange(ByVal register As Boolean, ByVal windowHandle As IntPtr) As Boolean
            m_windowHandle = If(register, windowHandle, IntPtr.Zero)
            m_ports = IO.Ports.SerialPort.GetPortNames
            m_portWatch.Enabled = register
            Return True
        End Function

        Private Sub m_portWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_portWatch.Tick
            If Control.FromHandle(m_windowHandle) Is Nothing Then
                m_portWatch.Stop()
                Return
            End If
            Dim ports As String() = IO.Ports.SerialPort.GetPortNames
            Dim gone As String() = m_ports.Except(ports).ToArray
            Dim come As String() = ports.Except(m_ports).ToArray
            m_ports = ports
            For Each port As String In gone
                RaiseEvent USBDeviceRemoved(Me, New USBDeviceEventArgs)
            Next
            For Each port As String In come
                RaiseEvent USBDeviceAttached(Me, New USBDeviceEventArgs)
            Next
        End Sub

        Public Sub ProcessWindowsMessage(ByVal msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean)
            If msg <> WM_DEVICECHANGE Then Return
            Select Case wParam.ToInt32
                Case DBT_DEVICEARRIVAL
                    RaiseEvent USBDeviceAttached(Me, New USBDeviceEventArgs)
                    handled = True
                Case DBT_DEVICEREMOVECOMPLETE
                    RaiseEvent USBDeviceRemoved(Me, New USBDeviceEventArgs)
                    handled = True
            End Select
        End Sub
    End Class
End Namespace
