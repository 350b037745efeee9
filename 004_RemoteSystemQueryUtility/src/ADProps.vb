' Defines categories of directory objects and a value record describing one directory entry.
Option Explicit On
Option Strict On

Public Enum ADObjectCategory
    OrganizationalUnit
    Computer
    Person
    Group
    GlobalGroup
    TrustedDomain
    Domain
    Container
    Server
    DomainController
    Other
End Enum

Public Structure ADProps
    ''' <summary>
    ''' Copying an ADProps copies this reference, so copies share one DirectoryEntry.
    ''' </summary>
    Public Entry As System.DirectoryServices.DirectoryEntry
    Public ADPath As String
    Public Name As String
    Public TypeOfObject As ADObjectCategory
    Public Enumerated As Boolean
    Public NumberOfChildren As Integer
End Structure
