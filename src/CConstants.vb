Public Class CConstants
    ''' <summary>Days between two checks for a program update; Never turns the check off.</summary>
    Public Enum ProgramUpdateInterval
        Never = 0
        Daily = 1
        Weekly = 7
        Monthly = 30
    End Enum
End Class
