''' <summary>
''' Holds one directory entry together with its path, name, category and child-enumeration state.
''' </summary>
Public Structure ADProps
        Public Entry As System.DirectoryServices.DirectoryEntry
        Public ADPath As String
        Public Name As String
        Public TypeOfObject As ADObjectCategory
        Public Enumerated As Boolean
        Public NumberOfChildren As Int32
    End Structure
