' Stand-in for the handheld RFID reader (a device, not rebuilt here): a console program that speaks
' the program's link protocol over TCP, so the program's own link code runs against it.
'
' Start: mono ReaderStandIn.exe PORT   (listens on 127.0.0.1:PORT, one client at a time)
'
' Protocol: every command and every answer is one frame, DLE STX payload DLE ETX (DLE = &H10,
' STX = &H02, ETX = &H03), with each DLE byte of the payload doubled. Payloads are ASCII text.
' Answers are "OK", "OK <data>" or "ERR <reason>". Commands:
'   VER                       identity: model=…;serial=…;firmware=…;bluetooth=…;wlan=…
'   CLOCK yyyy-MM-dd HH:mm:ss sets the reader's clock;  CLOCK?  reads it
'   GET key / SET key=value   a parameter (ERR for a key this model does not have)
'   BTINFO / WLANINFO         module version;address
'   XEQMENU                   starts a quick-menu upload
'   MSD                       switches to USB drive mode
'   FWUPDATE target file      starts a firmware update of READER, BLUETOOTH or WLAN
'   FWSTATUS target           the update's progress, rising by 25 a poll to 100
'   FWVERSION target          the target's firmware version
' It acts as one model, an APR500, which lacks the parameter DisplayCodePage.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program
    Private ReadOnly latin1 As Encoding = Encoding.GetEncoding(28591)
    Private clockOffset As TimeSpan = TimeSpan.Zero
    Private updateProgress As Integer = -1
    Private ReadOnly versions As New Dictionary(Of String, String) From {{"READER", "2.10"}, {"BLUETOOTH", "1.3"}, {"WLAN", "2.0"}}

    Private ReadOnly parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"ReadMode", "0"}, {"SingleReadTime", "3"}, {"ContinuousReadTime", "60"}, {"DoubleReads", "0"},
        {"TransponderTypes", "0"}, {"WirelessSync", "0"}, {"OnlineMode", "1"}, {"SendCondition", "0"},
        {"NoneStorageMode", "0"}, {"VibMotor", "1"}, {"AudioVolume", "2"}, {"ThermoChipEnable", "1"},
        {"ThermoChipUnit", "1"}, {"ThermoChipOutputFormat", "2"}, {"SwitchOffTime", "5"}, {"ShowTagTime", "2"},
        {"EidDisplayFormat", "1"}, {"DisplayVidBig", "0"}, {"NoAnimalTagWarning", "0"}, {"TimeFormat", "0"},
        {"DateFormat", "0"}, {"DisplayColors", "0"}, {"RS232BaudRate", "9600"}, {"EidDownloadFormat", "0"},
        {"BluetoothMode", "1"}, {"BluetoothProfile", "1"}, {"BluetoothPasskey", "1234"},
        {"BluetoothPeerAddress", "000000000000"}, {"BluetoothBaudrate", "115200"}, {"BtHidSuffix", "1"},
        {"ScaleType", "0"}, {"ScaleInterface", "0"}, {"ScaleBaudrate", "9600"}, {"PrinterType", "1"},
        {"PrinterInterface", "0"}, {"PrinterBaudrate", "9600"}, {"PrinterBluetoothAddress", "000000000000"},
        {"WlanMode", "0"}, {"WlanProtocol", "2"}, {"WlanAuthentication", "2"}, {"WlanSSID", "barn"},
        {"WlanPassphrase", "secret"}, {"WlanDhcpMode", "1"}, {"WlanHostIp", "192.0.2.10"}, {"WlanHostPort", "5000"},
        {"WlanLocalIp", "192.0.2.20"}, {"WlanLocalPort", "5001"}, {"WlanGateway", "192.0.2.1"},
        {"WlanNetmask", "255.255.255.0"}, {"WlanBaudrate", "115200"}, {"OutputFormat", "7"},
        {"CustomFormat", "4318209"}, {"Iso24631Start", "2"}, {"JoinDataBarcodeOptions", "0"},
        {"QMenu0", "1,Read"}, {"QMenu1", "2,Memory"}, {"QMenu2", "0,"}, {"QMenu3", "0,"}, {"QMenu4", "0,"},
        {"QMenu5", "0,"}, {"QMenu6", "0,"}, {"QMenu7", "0,"}, {"QMenu8", "0,"}, {"QMenu9", "0,"}, {"QMenu10", "0,"},
        {"PrinterFormatFlags", "69"}, {"PrinterFontSize", "1"}, {"PrinterLineStartCharacter", "35"},
        {"PrinterSeparatorCharacter", "59"}, {"PrinterTearOffLine", "45"},
        {"PrinterHeader1", "My Farm"}, {"PrinterHeader2", ""}, {"PrinterHeader3", ""}, {"PrinterHeader4", ""},
        {"PrinterHeader5", ""}, {"PrinterHeader6", ""}, {"PrinterFooter1", ""}, {"PrinterFooter2", ""}}

    Public Function Main(ByVal args As String()) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("listening on " & listener.LocalEndpoint.ToString)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    serve(client.GetStream)
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Function

    Private Sub serve(ByVal stream As Stream)
        Do
            Dim command As String = readFrame(stream)
            If command Is Nothing Then Return
            Dim reply As Byte() = frame(answer(command))
            stream.Write(reply, 0, reply.Length)
        Loop
    End Sub

    Private Function frame(ByVal payload As String) As Byte()
        Dim bytes As New List(Of Byte) From {&H10, &H2}
        For Each b As Byte In latin1.GetBytes(payload)
            bytes.Add(b)
            If b = &H10 Then bytes.Add(&H10)
        Next
        bytes.AddRange({&H10, &H3})
        Return bytes.ToArray
    End Function

    Private Function readFrame(ByVal stream As Stream) As String
        Dim payload As New List(Of Byte)
        Dim inFrame As Boolean = False
        Do
            Dim b As Integer = stream.ReadByte
            If b < 0 Then Return Nothing
            If b <> &H10 Then
                If inFrame Then payload.Add(CByte(b))
                Continue Do
            End If
            Dim c As Integer = stream.ReadByte
            If c < 0 Then Return Nothing
            If c = &H2 Then
                inFrame = True
                payload.Clear()
            ElseIf c = &H3 AndAlso inFrame Then
                Return latin1.GetString(payload.ToArray)
            ElseIf c = &H10 AndAlso inFrame Then
                payload.Add(&H10)
            End If
        Loop
    End Function

    Private Function answer(ByVal command As String) As String
        Dim i As Integer = command.IndexOf(" "c)
        Dim verb As String = If(i < 0, command, command.Substring(0, i))
        Dim arg As String = If(i < 0, "", command.Substring(i + 1))
        Select Case verb
            Case "VER"
                Return String.Format("OK model=APR500;serial=00123456;firmware={0};bluetooth={1};wlan={2}", versions("READER"), versions("BLUETOOTH"), versions("WLAN"))
            Case "CLOCK"
                Dim t As Date
                If Not Date.TryParseExact(arg, "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then Return "ERR bad time"
                clockOffset = t - Now
                Return "OK"
            Case "CLOCK?"
                Return "OK " & (Now + clockOffset).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Case "GET"
                If Not parameters.ContainsKey(arg) Then Return "ERR unknown parameter"
                Return "OK " & parameters(arg)
            Case "SET"
                Dim kv As String() = arg.Split({"="c}, 2)
                If kv.Length < 2 OrElse Not parameters.ContainsKey(kv(0)) Then Return "ERR unknown parameter"
                parameters(kv(0)) = kv(1)
                Return "OK"
            Case "BTINFO"
                Return "OK " & versions("BLUETOOTH") & ";0012A1B2C3D4"
            Case "WLANINFO"
                Return "OK " & versions("WLAN") & ";001122AABBCC"
            Case "XEQMENU", "MSD"
                Return "OK"
            Case "FWUPDATE"
                If Not versions.ContainsKey(arg.Split(" "c)(0)) Then Return "ERR unknown target"
                updateProgress = 0
                Return "OK"
            Case "FWSTATUS"
                If updateProgress < 0 Then Return "ERR no update"
                updateProgress = Math.Min(100, updateProgress + 25)
                Return "OK " & updateProgress
            Case "FWVERSION"
                If Not versions.ContainsKey(arg) Then Return "ERR unknown target"
                Return "OK " & versions(arg)
        End Select
        Return "ERR unknown command"
    End Function
End Module
