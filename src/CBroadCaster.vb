''' <summary>
''' Routes commands and notices between the windows. Every listener hears every message at once, in
''' the sender's thread; the parameter names the window it is meant for, 0 meaning all.
''' </summary>
Public Class CBroadCaster
    Public Enum BroadcastMessageId
        CMD_ACTIVATE = 1
        CMD_COMMAND
        CMD_DISABLE_GUI
        CMD_ENABLE_GUI
        CMD_UPDATE_GUI
        MSG_AUTOSIZELISTVIEWCOLUMNS_CHANGED
        MSG_CONNECTION_LOST
        MSG_CONNECTION_MADE
        MSG_FORM_ACTIVATED
        MSG_LISTVIEW_COLUMN_ORDER_CHANGED
        MSG_LNGFILES_CHANGED
        MSG_LOCK
        MSG_MODAL_WINDOW_CLOSED
        MSG_PROGRAM_UPDATE_REQUESTED
        MSG_READERSETTINGS_CONFIG_CHANGED
        MSG_TAGDISPLAYFORMAT_CHANGED
        MSG_UNLOCK
    End Enum

    Public Event BroadcastReceived(ByVal messageId As BroadcastMessageId, ByVal iParameter As Integer)

    Public Sub sendBroadCast(ByVal messageId As BroadcastMessageId, Optional ByVal iParameter As Integer = 0)
        RaiseEvent BroadcastReceived(messageId, iParameter)
    End Sub
End Class

''' <summary>Form tags: the first part of every caption key of a form.</summary>
Public Enum FormID
    FID_FORM1 = 1
    FID_STARTPAGE = 2
    FID_CONNECTION = 3
    FID_MEMORY = 4
    FID_LINKLIST = 5
    FID_READERSETTINGS = 6
    FID_ALERTLIST = 7
    FID_APPSETTINGS = 8
    FID_TASKDEFS = 9
    FID_OPTIONS = 16
    FID_FIRMWAREUPDATES = 18
    FID_BARCODECONFIG = 19
End Enum

''' <summary>Ids of the pages; a page's window answers the broadcasts that carry its id.</summary>
Public Enum MenuID
    MID_GOTO_STARTPAGE = 1
    MID_GOTO_CONNECTION
    MID_GOTO_READERSETTINGS
    MID_GOTO_APPSETTINGS
    MID_GOTO_MEMORY
    MID_GOTO_LINKLIST
    MID_GOTO_ALERTLIST
    MID_GOTO_TASKS
    MID_GOTO_TASKDATA
    MID_TESTONLY
End Enum
