' Bundles a directory entry with its path, name, category, an enumerated flag and a child count in
' one value type.
Imports System.DirectoryServices
Public Structure ADProps
    Public Entry As DirectoryEntry
    Public ADPath As String
    Public Name As String
    Public TypeOfObject As ADObjectCategory
    Public Enumerated As Boolean
    Public NumberOfChildren As Integer
End Structure
