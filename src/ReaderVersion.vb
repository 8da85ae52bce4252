''' <summary>
''' The identity of the connected reader, filled from its answer to the identity query.
''' </summary>
Public Class ReaderVersion
    Public Enum ReaderModelConstants
        UNKNOWN = 0
        AWR300
        APR500
    End Enum

    Private m_serialNumber As String = ""
    Private m_firmwareVersion As String = ""

    Public Property ReaderModel As ReaderModelConstants
    Public Property BluetoothVersion As String = ""
    Public Property WlanVersion As String = ""

    Public ReadOnly Property ReaderModelName As String
        Get
            Return ReaderModel.ToString
        End Get
    End Property

    ''' <summary>The serial number, with "S/N " in front when asked.</summary>
    Public Function SerialNumber(ByVal withPrefix As Boolean) As String
        Return If(withPrefix, "S/N " & m_serialNumber, m_serialNumber)
    End Function

    ''' <summary>The firmware version, with "V" in front when asked.</summary>
    Public Function FirmwareVersion(ByVal withPrefix As Boolean) As String
        If m_firmwareVersion = "" Then Return ""
        Return If(withPrefix, "V" & m_firmwareVersion, m_firmwareVersion)
    End Function

    Public Function IsApr500Family() As Boolean
        Return ReaderModel = ReaderModelConstants.APR500
    End Function

    ''' <summary>Alphanumeric country codes on the printer came with firmware 2 of the APR500 family.</summary>
    Public Function Supports_print_cc_alphanumeric() As Boolean
        Dim v As Version = Nothing
        Return IsApr500Family() AndAlso Version.TryParse(m_firmwareVersion, v) AndAlso v.Major >= 2
    End Function

    ''' <summary>Reads "model=…;serial=…;firmware=…;bluetooth=…;wlan=…"; an unknown model stays UNKNOWN.</summary>
    Public Sub parseIdentity(ByVal identity As String)
        Dim model As ReaderModelConstants
        Me.ReaderModel = ReaderModelConstants.UNKNOWN
        For Each pair As String In identity.Split(";"c)
            Dim kv As String() = pair.Split({"="c}, 2)
            If kv.Length < 2 Then Continue For
            Select Case kv(0).Trim.ToLower
                Case "model" : If [Enum].TryParse(kv(1).Trim, True, model) Then Me.ReaderModel = model
                Case "serial" : m_serialNumber = kv(1).Trim
                Case "firmware" : m_firmwareVersion = kv(1).Trim
                Case "bluetooth" : BluetoothVersion = kv(1).Trim
                Case "wlan" : WlanVersion = kv(1).Trim
            End Select
        Next
    End Sub
End Class
