''' <summary>
''' Five ways of comparing text: equal, starts with, contains, ends with, not equal.
''' </summary>
Public Enum ModifierType
    Equals
    StartsWith
    Contains
    EndsWith
    NotEqual
End Enum
