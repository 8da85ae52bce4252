''' <summary>
''' A tag number from its 22-digit form: animal flag (1 digit), retagging counter (1), user info (2),
''' reserved (2), data-block flag (1), country code (3) and national number (12).
''' </summary>
Public Class CTagNumber
    Private ReadOnly m_eid As String

    Public Sub New(ByVal eid As String)
        m_eid = eid.PadLeft(22, "0"c)
    End Sub

    Public ReadOnly Property CountryCode As Integer
        Get
            Return CInt(m_eid.Substring(7, 3))
        End Get
    End Property

    Public ReadOnly Property NationalId As Long
        Get
            Return CLng(m_eid.Substring(10, 12))
        End Get
    End Property

    ''' <summary>The 64-bit code: national number in bits 0-37, country in 38-47, data block in 48, animal flag in 63.</summary>
    Public ReadOnly Property Code As ULong
        Get
            Dim value As ULong = CULng(NationalId) Or (CULng(CountryCode) << 38)
            If m_eid(6) = "1"c Then value = value Or (1UL << 48)
            If m_eid(0) = "1"c Then value = value Or (1UL << 63)
            Return value
        End Get
    End Property

    ''' <summary>The number in a format; the reader's own format is its EidDownloadFormat.</summary>
    Public Function strTagNumber(ByVal format As CAppSettings.enumEidFormats) As String
        If format = CAppSettings.enumEidFormats.READER_FORMAT Then
            format = CType(Math.Max(0, myReaderSettings.getParameterIntValueFromKey("EidDownloadFormat")), CAppSettings.enumEidFormats)
        End If
        Select Case format
            Case CAppSettings.enumEidFormats.ISO_COUNTRY_SPACE
                Return String.Format("{0:000} {1:000000000000}", CountryCode, NationalId)
            Case CAppSettings.enumEidFormats.FULL_22
                Return m_eid
            Case CAppSettings.enumEidFormats.HEX
                Return Code.ToString("X16")
            Case Else
                Return String.Format("{0:000}{1:000000000000}", CountryCode, NationalId)
        End Select
    End Function
End Class

Public Module modTagNumber
    Private Const sampleEid As String = "1000000999000012345678"

    Public Function sampleTagNumber(ByVal format As CAppSettings.enumEidFormats) As String
        Return sampleTagNumber(sampleEid, format)
    End Function

    Public Function sampleTagNumber(ByVal eid As String, ByVal format As CAppSettings.enumEidFormats) As String
        Return New CTagNumber(eid).strTagNumber(format)
    End Function

    ''' <summary>The formats with the captions of the reader's own format choices, and the reader's format.</summary>
    Public Function eidFormats() As List(Of ListItem)
        Dim items As New List(Of ListItem)(myReaderSettings.FindParameterFromKey("EidDisplayFormat").update_listItems)
        items.Add(New ListItem(_SID(SID.EID_FORMAT_reader), CAppSettings.enumEidFormats.READER_FORMAT))
        Return items
    End Function

    Public Function programUpdateIntervals() As List(Of ListItem)
        Return New List(Of ListItem) From {
            New ListItem(_SID(SID.UPDATE_INTERVAL_never), CConstants.ProgramUpdateInterval.Never),
            New ListItem(_SID(SID.UPDATE_INTERVAL_daily), CConstants.ProgramUpdateInterval.Daily),
            New ListItem(_SID(SID.UPDATE_INTERVAL_weekly), CConstants.ProgramUpdateInterval.Weekly),
            New ListItem(_SID(SID.UPDATE_INTERVAL_monthly), CConstants.ProgramUpdateInterval.Monthly)}
    End Function
End Module
