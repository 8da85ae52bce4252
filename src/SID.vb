''' <summary>
''' Ids of the texts the program shows besides its control captions. Each is kept in the caption
''' table under "0.&lt;id&gt;", so a language file can translate it like any caption.
''' </summary>
Public Enum SID
    ''' <summary>
    ''' Values start at 1 and each following member is one higher, so the caption keys run from
    ''' "0.1" to "0.25". Inserting a member in the middle shifts the number and key of every later
    ''' member, so texts stored under the old keys would land on other ids.
    ''' </summary>
    DIALOG_TITLE_load_readers_settings = 1
    DIALOG_TITLE_save_readers_settings
    ERROR_device_configuration_not_set
    ERROR_failed_to_read_device_configuration
    ERROR_failed_to_set_device_configuration
    ERROR_failed_to_set_reader_clock
    INFO_device_configuration_read_successfully
    INFO_device_configuration_set_successfully
    INFO_reader_clock_synchronized_successfully
    STATUS_setting_reader_clock
    STATUS_writing_configuration_to_device
    ERROR_wrong_file_type
    FILE_FILTER_reader_settings
    STATUS_connected
    STATUS_not_connected
    ERROR_connection_failed
    INFO_no_update_available
    QUESTION_update_available
    ERROR_update_check_failed
    ERROR_update_download_failed
    ''' <summary>
    ''' Being the 21st member, this id is stored under the key "0.21".
    ''' </summary>
    EID_FORMAT_reader
    UPDATE_INTERVAL_never
    UPDATE_INTERVAL_daily
    UPDATE_INTERVAL_weekly
    UPDATE_INTERVAL_monthly
End Enum

Public Module modStrings
    ''' <summary>A negative id stands for the caption of reader parameter "6.&lt;-id&gt;.0".</summary>
    Public Function _SID(ByVal stringId As SID) As String
        ' A negative id flips its sign into a reader parameter key. For example, an id of -51
        ' gives "6.51.0", which registerStrings fills with the reading-settings status text.
        If stringId < 0 Then Return getCaption("6." & -CInt(stringId) & ".0")
        ' A non-negative id reads the key registerSID wrote. For example, SID.EID_FORMAT_reader
        ' (21) reads "0.21".
        Return getCaption("0." & CInt(stringId))
    End Function

    Private Sub registerSID(ByVal stringId As SID, ByVal text As String)
        ' The key is built the same way _SID builds it for non-negative ids, so each registered
        ' text is found by its SID.
        captionTable("0." & CInt(stringId)) = text
    End Sub

    ''' <summary>Registers the English text of every SID and of the keys no control registers.</summary>
    Public Sub registerStrings()
        ' Every SID member has one line here. A new member needs its own line, or its "0.<n>" key
        ' gets no English text from this method.
        registerSID(SID.DIALOG_TITLE_load_readers_settings, "Load reader settings")
        registerSID(SID.DIALOG_TITLE_save_readers_settings, "Save reader settings")
        registerSID(SID.ERROR_device_configuration_not_set, "The reader's settings were not set")
        registerSID(SID.ERROR_failed_to_read_device_configuration, "Failed to read the reader's settings")
        registerSID(SID.ERROR_failed_to_set_device_configuration, "Failed to set the reader's settings")
        registerSID(SID.ERROR_failed_to_set_reader_clock, "Failed to set the reader's clock")
        registerSID(SID.INFO_device_configuration_read_successfully, "Reader settings read")
        registerSID(SID.INFO_device_configuration_set_successfully, "Reader settings set")
        registerSID(SID.INFO_reader_clock_synchronized_successfully, "Reader clock set to the PC's time")
        registerSID(SID.STATUS_setting_reader_clock, "Setting the reader's clock...")
        registerSID(SID.STATUS_writing_configuration_to_device, "Writing the settings to the reader...")
        registerSID(SID.ERROR_wrong_file_type, "Wrong file type")
        registerSID(SID.FILE_FILTER_reader_settings, "Reader settings")
        registerSID(SID.STATUS_connected, "Connected")
        registerSID(SID.STATUS_not_connected, "Not connected")
        registerSID(SID.ERROR_connection_failed, "No reader answers on this link")
        registerSID(SID.INFO_no_update_available, "The program is up to date")
        ' The {0} marks where the version number goes. It is not filled in here.
        registerSID(SID.QUESTION_update_available, "Version {0} is available. Download and install it?")
        registerSID(SID.ERROR_update_check_failed, "The update information could not be read")
        registerSID(SID.ERROR_update_download_failed, "The update could not be downloaded")
        registerSID(SID.EID_FORMAT_reader, "The reader's download format")
        registerSID(SID.UPDATE_INTERVAL_never, "Never")
        registerSID(SID.UPDATE_INTERVAL_daily, "Daily")
        registerSID(SID.UPDATE_INTERVAL_weekly, "Weekly")
        registerSID(SID.UPDATE_INTERVAL_monthly, "Monthly")

        ' These keys are written directly because no SID member covers them. "6.51.0" is the one
        ' reached through _SID with the id -51.
        captionTable("6.51.0") = "Reading the settings from the reader..."
        captionTable("6.140.2") = "HDX"
        captionTable("6.140.3") = "FDX-B"
        captionTable("6.567.2") = "Numeric (276)"
        captionTable("6.567.3") = "Alphanumeric (DE)"
        captionTable("16.0") = "Options"
        captionTable("16.220.0") = "Vaccinate"
        captionTable("16.221.0") = "Sick"
        captionTable("16.222.0") = "Sell"
        captionTable("16.223.0") = "Dolly"
        captionTable("18.0") = "Firmware update"
        captionTable("18.1") = "(newer)"
        captionTable("18.2") = "(older)"
        captionTable("18.3") = "Update failed!"
        captionTable("18.901") = "Waiting for the reader's drive..."
        captionTable("18.902") = "Copying the update file..."
        captionTable("18.903") = "Ejecting the drive..."
        ' The {0} before the percent sign marks where a progress number goes. It is not filled in
        ' here.
        captionTable("18.904") = "Updating the firmware {0}%"
        captionTable("18.905") = "Checking the firmware version..."
    End Sub
End Module
