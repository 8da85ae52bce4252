''' <summary>
''' The images the forms show, each the Image of its label on FormResources_senselink.
''' </summary>
Public Module modImages
    ''' <summary>
    ''' Each property reads its label through the form's default instance, so the first read of any
    ''' of them creates FormResources_senselink. The label's Image is fetched on every call and
    ''' handed out as is, with no resizing; the size in a property's name rests only on the picture
    ''' given to that label.
    ''' </summary>
    Public ReadOnly Property image_alertlist_48 As Image
        Get
            Return FormResources_senselink.LabelAlertlistSmall.Image
        End Get
    End Property
    ''' <summary>
    ''' As with the Alertlist entry above, the image comes from a label on the resource form.
    ''' Replacing that label's Image changes what every later read of this property returns.
    ''' </summary>
    Public ReadOnly Property image_buttonDownload_48 As Image
        Get
            Return FormResources_senselink.LabelButtonDownload.Image
        End Get
    End Property
    Public ReadOnly Property image_buttonSetClock_48 As Image
        Get
            Return FormResources_senselink.LabelButtonSetClock.Image
        End Get
    End Property
    Public ReadOnly Property image_buttonUpload_48 As Image
        Get
            Return FormResources_senselink.LabelButtonUpload.Image
        End Get
    End Property
    Public ReadOnly Property image_connection_48 As Image
        Get
            Return FormResources_senselink.LabelConnectionSmall.Image
        End Get
    End Property
    ''' <summary>
    ''' One of the 16-pixel entries. Here the label's name carries the size too, while several
    ''' 48-pixel entries read labels named Small.
    ''' </summary>
    Public ReadOnly Property image_iconBell_16 As Image
        Get
            Return FormResources_senselink.LabelStatusBarButtonBell16.Image
        End Get
    End Property
    Public ReadOnly Property image_iconMonitor_48 As Image
        Get
            Return FormResources_senselink.LabelIconMonitor48.Image
        End Get
    End Property
    Public ReadOnly Property image_linklist_48 As Image
        Get
            Return FormResources_senselink.LabelLinklistSmall.Image
        End Get
    End Property
    Public ReadOnly Property image_memory_48 As Image
        Get
            Return FormResources_senselink.LabelMemorySmall.Image
        End Get
    End Property
    Public ReadOnly Property image_menuFile_48 As Image
        Get
            Return FormResources_senselink.LabelMenuFile.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemExportExcel_48 As Image
        Get
            Return FormResources_senselink.LabelMenuItemExportExcel.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemExport_16 As Image
        Get
            Return FormResources_senselink.LabelMenuItemExport16.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemFile_16 As Image
        Get
            Return FormResources_senselink.LabelMenuItemFile16.Image
        End Get
    End Property
    ''' <summary>
    ''' The 16-pixel Load image is taken from the folder label. The 48-pixel Load image just below
    ''' reads LabelMenuItemLoad instead, so the two sizes can show different pictures.
    ''' </summary>
    Public ReadOnly Property image_menuItemLoad_16 As Image
        Get
            Return FormResources_senselink.LabelMenuItemFolder16.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemLoad_48 As Image
        Get
            Return FormResources_senselink.LabelMenuItemLoad.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemSave_48 As Image
        Get
            Return FormResources_senselink.LabelMenuItemSave.Image
        End Get
    End Property
    Public ReadOnly Property image_menuItemShowAllSettings_48 As Image
        Get
            Return FormResources_senselink.LabelMenuItemShowAllSettings.Image
        End Get
    End Property
    Public ReadOnly Property image_programSettings_48 As Image
        Get
            Return FormResources_senselink.LabelProgramSettingsSmall.Image
        End Get
    End Property
    Public ReadOnly Property image_programupdate_48 As Image
        Get
            Return FormResources_senselink.LabelIconProgramUpdate.Image
        End Get
    End Property
    Public ReadOnly Property image_programupdateinterval_48 As Image
        Get
            ' The label is written with a lowercase "icon". VB identifiers are case-insensitive,
            ' so this still binds to the designer's field whatever its casing there.
            Return FormResources_senselink.LabeliconProgramUpdateInterval.Image
        End Get
    End Property
    Public ReadOnly Property image_readerSettings_48 As Image
        Get
            Return FormResources_senselink.LabelReaderSettingsSmall.Image
        End Get
    End Property
    Public ReadOnly Property image_taskdata_48 As Image
        Get
            ' The task-data image comes from a Small label, like the other page images in this
            ' module.
            Return FormResources_senselink.LabelTaskDataSmall.Image
        End Get
    End Property
End Module
