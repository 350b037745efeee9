''' <summary>
''' Outcome codes for a file copy; no member has the value zero.
''' </summary>
Public Enum CopyFileResults
    Success = 2
    DestWasOverwritten = 4
    Failed = 6
    Cancelled = 8

End Enum
