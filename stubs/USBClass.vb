' Stand-in for the outside USB device-notification library (USBClassLibrary.USBClass): only the
' members the program calls. It turns WM_DEVICECHANGE arrival and removal messages into its
' USBDeviceAttached and USBDeviceRemoved events. This platform sends no such messages, so here the
' events come only from messages handed to ProcessWindowsMessage.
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

        ''' <summary>Remembers the window that receives the device messages.</summary>
        Public Function RegisterForDeviceChange(ByVal register As Boolean, ByVal windowHandle As IntPtr) As Boolean
            m_windowHandle = If(register, windowHandle, IntPtr.Zero)
            Return True
        End Function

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
