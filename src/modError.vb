Public Module modError
    ''' <summary>Local steps succeed with OK, reader commands with Success_minus_1; the rest fail.</summary>
    Public Enum ERRCODES
        OK = 0
        Success_minus_1 = -1
        err_SystemError = -2
        err_canceled = -3
        err_cannotUpdateReader = -4
        err_copyFile = -5
        err_failedToEjectDrive = -6
        err_timeout = -7
        err_waitingForComPortName = -8
        err_notConnected = -9
        err_commandFailed = -10
    End Enum
End Module
