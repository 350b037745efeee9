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
    Other 'ie: The Builtin Thing
End Enum

'Added to simplify shutdown options of the remote computer...now using WMI instead of ShutDown.exe -s -t XXX...]
Public Enum ShutDownOptions As Int32
    LogOff = 4        '//LOGOFF...kills APps on Windows NT/2000, but the users is still logged on....
    Restart = 6            '//ShutDown.exe -r
    PowerDown = 5      '//ShutDown.exe -s
    ''' <summary>
    ''' -1 matches no WMI flag and means the machine is left running.
    ''' </summary>
    NoShutDown = -1   ' // default value
End Enum
Public Enum TimeOutType
    Seconds
    Minutes
    Hours
End Enum
