''' <summary>
''' Kinds of directory object the program distinguishes, with separate disabled variants for
''' persons, computers, servers and domain controllers.
''' </summary>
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
    PrintQueue
    LocalGroup
    PersonDisabled
    ComputerDisabled
    ServerDisabled
    DomainControllerDisabled
End Enum
