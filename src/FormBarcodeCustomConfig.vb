''' <summary>
''' Edits the join-data barcode options of the connected reader: whether a scanned barcode is joined
''' to the tag (bit 1) and whether its type goes with it (bit 2). OK sends them.
''' </summary>
Public Class FormBarcodeCustomConfig
    Inherits Form

    Friend WithEvents CheckBoxBarcode As New CheckBox With {.Tag = 10, .Text = "Join the barcode", .AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents CheckBoxBarcodeType As New CheckBox With {.Tag = 11, .Text = "Join the barcode type", .AutoSize = True, .Location = New Point(12, 40)}
    Friend WithEvents ButtonOK As New Button With {.Tag = 101, .Text = "OK", .Location = New Point(12, 76)}
    Friend WithEvents ButtonCancel As New Button With {.Tag = 102, .Text = "Cancel", .Location = New Point(100, 76), .DialogResult = DialogResult.Cancel}
    ''' <summary>
    ''' The parameter is looked up once, when the form is constructed. Load and OK both work on its
    ''' `Value`.
    ''' </summary>
    Private ReadOnly m_parameter As CParameter = myReaderSettings.FindParameterFromKey("JoinDataBarcodeOptions")

    Public Sub New()
        Tag = FormID.FID_BARCODECONFIG
        Text = "Barcode"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(240, 112)
        StartPosition = FormStartPosition.CenterParent
        ' Only Cancel carries a DialogResult, so it always closes the dialog. OK closes the dialog
        ' only when its handler sets the result.
        CancelButton = ButtonCancel
        Controls.AddRange({CheckBoxBarcode, CheckBoxBarcodeType, ButtonOK, ButtonCancel})
    End Sub

    Public Sub registerCaptions()
        registerCaptions_form(Me, Nothing, CStr(Tag))
    End Sub

    Private Sub FormBarcodeCustomConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        setCaptions_form(Me, Nothing)
        ' The value is fetched from the reader before the boxes are set, so they show its current
        ' state. Bit masks 1 and 2 map to the two boxes.
        m_parameter.requestParameterFromReader()
        Dim flags As New CFlags(m_parameter.Value)
        CheckBoxBarcode.Checked = flags.isBitMaskSet(1)
        CheckBoxBarcodeType.Checked = flags.isBitMaskSet(2)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' The new value starts from the current one, so every other bit of the options is kept and
        ' only masks 1 and 2 change.
        Dim flags As New CFlags(m_parameter.Value)
        flags.setClrBitMask(1, CheckBoxBarcode.Checked)
        flags.setClrBitMask(2, CheckBoxBarcodeType.Checked)
        m_parameter.Value = CStr(flags.Value)
        ' On success the result is set to OK, which closes the dialog. On failure an error is
        ' shown and the dialog stays open for another try, while `m_parameter.Value` already holds
        ' the new flags.
        If m_parameter.sendParameterToReader() Then
            DialogResult = DialogResult.OK
        Else
            MsgBoxError(SID.ERROR_failed_to_set_device_configuration, 0)
        End If
    End Sub
End Class
