' Names eleven kinds of system object, from files and registry to network.
Option Strict On
Option Explicit On

Public Enum Win32Object
    File
    Directory
    Registry
    OS
    Process
    Service
    Processor
    Printer
    Computer
    Environment
    Network
End Enum
