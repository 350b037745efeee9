Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Management


''' <summary>
''' Wraps one WMI connection to root\cimv2 on a named computer. Each query method builds a WQL query
''' on that scope. Failures come back as Nothing or are recorded in GetLastError and HasErrors; they
''' are not thrown to the caller.
''' </summary>
Public Class WMIQuery
#Region "CLASS API"
    ''' <summary>
    ''' Collects the result of an asynchronous WMI operation. Attach Done to the Completed event.
    ''' IsComplete stays False until the event fires, and Status is meaningful only after that.
    ''' </summary>
    Public Class MyHandler
        Private _isComplete As Boolean = False
        Private _Status As ManagementStatus
        Sub Done(ByVal sender As Object, ByVal e As System.Management.CompletedEventArgs)
            Me._Status = e.Status
            Me._isComplete = True
        End Sub
        ReadOnly Property IsComplete() As Boolean
            Get
                Return Me._isComplete
            End Get
        End Property
        ReadOnly Property Status() As ManagementStatus
            Get
                Return Me._Status
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Selects which Win32_Printer property the printer filter is compared against.
    ''' </summary>
    Public Enum PrinterQueryType
        PortName
        PrinterName
    End Enum

    ''' <summary>
    ''' Selects which Win32_Service property the service filter is compared against.
    ''' </summary>
    Public Enum ServiceQueryType
        DisplayName
        PathName
        Name
    End Enum

    Private scope As ManagementScope

    ''' <summary>
    ''' Being ReadOnly, this can only be assigned in the constructor. It stays False when Connect
    ''' throws.
    ''' </summary>
    Public ReadOnly IsConnected As Boolean
    Private _LastError As String
    Private _ProcessName As String
    Private _myThread As Threading.Thread

    Private _HasErrors As Boolean = False

    Public Sub Dispose()
        scope.Path = Nothing
        scope.Options.Username = Nothing
    End Sub

    ''' <summary>
    ''' The constructor never throws. When it fails, the message is in GetLastError and IsConnected
    ''' stays False. The scope may still be set but unconnected.
    ''' </summary>
    Public Sub New(ByVal server As String, Optional ByVal username As String = Nothing, Optional ByVal password As String = Nothing)

        Try
            Dim conOptions As New ConnectionOptions
            If Not server.Equals("localhost") AndAlso Not server.Equals("127.0.0.1") Then
                ' Credentials are set only when both user name and password are given; otherwise
                ' the connection runs as the calling user.
                If Not ((username Is Nothing) Or (password Is Nothing)) Then
                    conOptions.Username = username
                    conOptions.Password = password
                End If
                ' Impersonate lets the remote provider act as the caller. PacketPrivacy encrypts
                ' each packet. The TimeSpan arguments are days, hours, minutes and seconds, so the
                ' timeout is 10 seconds. EnablePrivileges is needed for operations that require
                ' held privileges.
                conOptions.Impersonation = ImpersonationLevel.Impersonate
                conOptions.Authentication = AuthenticationLevel.PacketPrivacy
                conOptions.Timeout = New TimeSpan(0, 0, 0, 10)
                conOptions.EnablePrivileges = True
            End If

            ' Example: server PC01 gives \\PC01\root\cimv2. GetRegistryValue derives its own
            ' namespace from this path.
            scope = New ManagementScope("\\" & server & "\root\cimv2", conOptions)
            scope.Connect()
            IsConnected = scope.IsConnected
        Catch ex As Exception
            _LastError = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Returns False both when no process matches and when the query fails. Only HasErrors and
    ''' GetLastError tell the two apart.
    ''' </summary>
    Friend Function ProcessExist(ByVal procName As String) As Boolean
        Try
            ' Create WMI query
            Dim searcher As New ManagementObjectSearcher(scope, New _
                ObjectQuery("SELECT * FROM Win32_Process Where Name = '" & procName.Replace("\", "\\").Replace("'", "\'") & "'"))

            Dim queryCollection As ManagementObjectCollection = searcher.Get()
            If queryCollection.Count >= 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            _HasErrors = True
            _LastError = "An error occurred while checking the status of the installation: " & ex.Message
            Return False
        End Try

    End Function

    Public Function GetLoggedOnUserName() As String
        ' A running explorer.exe is taken as a sign that someone is logged on interactively.
        ' Otherwise "<NO DATA>" is returned, also when the check itself failed.
        If ProcessExist("explorer.exe") Then
            Return GetRegistryValue(RegistryHive.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\WinLogon", "DefaultUserName", RegistryValueKind.String)
        End If
        Return "<NO DATA>"
    End Function
    ''' <summary>
    ''' Acts on every process whose name matches exactly. The function returns no value; the outcome
    ''' is reported only through HasErrors and GetLastError. With several matches, the message
    ''' reflects the last one. With no match, neither is changed.
    ''' </summary>
    Public Function TerminateProcess(ByVal procName As String)
        Try
            ' Create WMI query
            Dim searcher As New ManagementObjectSearcher(scope, New _
                ObjectQuery("SELECT * FROM Win32_Process Where Name = '" & procName.Replace("\", "\\").Replace("'", "\'") & "'"))

            Dim queryCollection As ManagementObjectCollection = searcher.Get()
            Dim m As ManagementObject
            Dim cimvProcess As Remote_System_Query_Utility.ROOT.CIMV2.Process
            Dim returnCode As Long
            Dim result As UInt32 ' This stores the return status

            ' Win32_Process.Terminate takes this as the exit code given to the ended process.
            Dim reason As UInt32 = Convert.ToUInt32(0) ' Termination reason
            For Each m In queryCollection


                cimvProcess = New Remote_System_Query_Utility.ROOT.CIMV2.Process(m)
                result = cimvProcess.Terminate(reason)
                returnCode = Convert.ToInt32(result)
                'Assume anything but no_error means there was a problem terminating
                If CType(returnCode, Management.ManagementStatus) <> ManagementStatus.NoError Then
                    _HasErrors = True
                    ' SplitWords turns the status name into readable text, for example
                    ' AccessDenied into Access Denied.
                    _LastError = "Installation Timed Out. Unable to terminate install: " & SplitWords(CType(returnCode, Management.ManagementStatus).ToString)
                Else
                    _HasErrors = True
                    _LastError = "Installation Timed Out. Terminated Successfully."
                End If
            Next
        Catch ex As Exception
            _HasErrors = True
            _LastError = "Installation Timed Out. Unable to terminate install: " & ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns the value as text, or Nothing on any failure. It also returns Nothing for a kind
    ''' other than String, DWord, ExpandString, Binary or MultiString, since no case handles it.
    ''' </summary>
    Public Function GetRegistryValue(ByVal intRegistryHive As RegistryHive, ByVal strSubKeyName As String, ByVal strValueName As String, Optional ByVal strType As Microsoft.Win32.RegistryValueKind = RegistryValueKind.String) As String

        ' Registry value kind definitions:
        ' REG_NONE    ( 0 )   No value type
        ' REG_SZ      ( 1 )   Unicode nul terminated string
        ' REG_EXPAND_SZ ( 2 )  Unicode nul terminated string w/enviornment var
        ' REG_BINARY   ( 3 )   Free form binary
        ' REG_DWORD   ( 4 )   32-bit number
        ' REG_DWORD_LITTLE_ENDIAN ( 4 )   32-bit number (same as REG_DWORD)
        ' REG_DWORD_BIG_ENDIAN  ( 5 )  32-bit number
        ' REG_LINK    ( 6 )   Symbolic Link (unicode)
        ' REG_MULTI_SZ  ( 7 )  Multiple Unicode strings
        ' REG_RESOURCE_LIST ( 8 )  Resource list in the resource manager
        ' REG_FULL_RESOURCE_DESCRIPTOR ( 9 ) Resource list in the hardware description
        ' REG_RESOURCE_REQUIREMENTS_LIST ( 10 ) 
        Try

            ' Registry access goes through the StdRegProv class, which lives in root\default, so
            ' the namespace is swapped on the same path and the same options are reused. Example:
            ' \\PC01\root\cimv2 becomes \\PC01\root\default.
            Dim scpRegistryScope As New ManagementScope(scope.Path.Path.Replace("cimv2", "default"), scope.Options)
            scpRegistryScope.Connect()

            Dim pthRegistryPath As New ManagementPath("StdRegProv")

            Dim clsRegistry As New ManagementClass(scpRegistryScope, pthRegistryPath, Nothing)

            Dim objInParams As ManagementBaseObject
            Dim strReturnValue As String = Nothing
            Dim objOutParams As ManagementBaseObject
            Select Case strType
                Case Microsoft.Win32.RegistryValueKind.String
                    Try
                        objInParams = clsRegistry.GetMethodParameters("GetStringValue")
                    Catch ex As Exception
                        clsRegistry.Dispose()
                        Try
                            ' returning the scope back
                            scpRegistryScope.Path = Nothing
                            scpRegistryScope.Options.Username = Nothing
                        Catch
                        End Try
                        Return Nothing
                    End Try

                    With objInParams
                        ' hDefKey as Long
                        ' sSubKeyName as String
                        ' sValueName as String

                        ' Hex converted to long:
                        ' HKEY_CLASSES_ROOT &H80000000
                        ' HKEY_CURRENT_USER &H80000001
                        ' HKEY_LOCAL_MACHINE &H80000002
                        ' HKEY_USERS &H80000003
                        ' HKEY_CURRENT_CONFIG &H80000005
                        ' HKEY_DYN_DATA &H80000006

                        ' Decimal converted to long: (hex value is recommended
                        ' because there are more decimal values
                        ' ex. &H80000001 in decimal is 2147483649
                        ' ex. &H80000002 in decimal is 2147483650 etc..
                        .SetPropertyValue("hDefKey", CLng("&H" & Hex(CInt(intRegistryHive))))
                        .SetPropertyValue("sSubKeyName", strSubKeyName)
                        .SetPropertyValue("sValueName", strValueName)
                    End With
                    objOutParams = clsRegistry.InvokeMethod("GetStringValue", objInParams, Nothing)
                    ' The provider's ReturnValue is not read; a missing key or value leaves sValue
                    ' empty, so Nothing comes back.
                    strReturnValue = CType(objOutParams.Item("sValue"), String)
                    clsRegistry.Dispose()
                    Try
                        ' returning the scope back
                        scpRegistryScope.Path = Nothing
                        scpRegistryScope.Options.Username = Nothing
                    Catch
                    End Try
                    Return strReturnValue

                Case Microsoft.Win32.RegistryValueKind.DWord
                    Try
                        objInParams = clsRegistry.GetMethodParameters("GetDWORDValue")
                    Catch ex As Exception
                        clsRegistry.Dispose()
                        ' returning the scope back
                        scpRegistryScope.Path = Nothing
                        scpRegistryScope.Options.Username = Nothing
                        Return Nothing
                    End Try

                    With objInParams
                        .SetPropertyValue("hDefKey", CLng("&H" & Hex(CInt(intRegistryHive))))
                        .SetPropertyValue("sSubKeyName", strSubKeyName)
                        .SetPropertyValue("sValueName", strValueName)
                    End With
                    objOutParams = clsRegistry.InvokeMethod("GetDWORDValue", objInParams, Nothing)
                    ' The 32-bit value is returned as decimal text, for example 1 as "1".
                    strReturnValue = CType(objOutParams.Item("uValue"), String)
                    clsRegistry.Dispose()
                    scpRegistryScope.Options.Username = Nothing
                    Return strReturnValue


                Case Microsoft.Win32.RegistryValueKind.ExpandString
                    Try
                        objInParams = clsRegistry.GetMethodParameters("GetExpandedStringValue")
                    Catch ex As Exception
                        clsRegistry.Dispose()
                        ' returning the scope back
                        scpRegistryScope.Path = Nothing
                        scpRegistryScope.Options.Username = Nothing
                        Return Nothing
                    End Try

                    With objInParams
                        .SetPropertyValue("hDefKey", CLng("&H" & Hex(CInt(intRegistryHive))))
                        .SetPropertyValue("sSubKeyName", strSubKeyName)
                        .SetPropertyValue("sValueName", strValueName)
                    End With
                    objOutParams = clsRegistry.InvokeMethod("GetExpandedStringValue", objInParams, Nothing)
                    strReturnValue = CType(objOutParams.Item("sValue"), String)
                    clsRegistry.Dispose()
                    scpRegistryScope.Options.Username = Nothing
                    Return strReturnValue

                Case Microsoft.Win32.RegistryValueKind.Binary
                    Try
                        objInParams = clsRegistry.GetMethodParameters("GetBinaryValue")
                    Catch ex As Exception
                        clsRegistry.Dispose()
                        ' returning the scope back
                        scpRegistryScope.Path = Nothing
                        scpRegistryScope.Options.Username = Nothing
                        Return Nothing
                    End Try
                    With objInParams
                        .SetPropertyValue("hDefKey", CLng("&H" & Hex(CInt(intRegistryHive))))
                        .SetPropertyValue("sSubKeyName", strSubKeyName)
                        .SetPropertyValue("sValueName", strValueName)
                    End With
                    objOutParams = clsRegistry.InvokeMethod("GetBinaryValue", objInParams, Nothing)
                    Dim arr As Array, i As Integer, strA As String
                    ' Bytes are written as decimal numbers separated by spaces. Example: {1, 0,
                    ' 255} gives "1 0 255".
                    If TypeOf (objOutParams.Item("uValue")) Is Array Then
                        arr = CType(objOutParams.Item("uValue"), Array)
                        For i = 0 To arr.GetUpperBound(0)
                            strA &= arr(i) & " "
                        Next i
                    End If
                    clsRegistry.Dispose()
                    scpRegistryScope.Options.Username = Nothing
                    Return strA.Trim

                Case Microsoft.Win32.RegistryValueKind.MultiString
                    Try
                        objInParams = clsRegistry.GetMethodParameters("GetMultiStringValue")
                    Catch ex As Exception
                        clsRegistry.Dispose()
                        ' returning the scope back
                        scpRegistryScope.Path = Nothing
                        scpRegistryScope.Options.Username = Nothing
                        Return Nothing
                    End Try
                    With objInParams
                        .SetPropertyValue("hDefKey", CLng("&H" & Hex(CInt(intRegistryHive))))
                        .SetPropertyValue("sSubKeyName", strSubKeyName)
                        .SetPropertyValue("sValueName", strValueName)
                    End With
                    objOutParams = clsRegistry.InvokeMethod("GetMultiStringValue", objInParams, Nothing)
                    Dim strA As String, arr As Array, i As Integer
                    ' Elements are joined with commas and no spaces. Example: {"a", "b"} gives
                    ' "a,b". A comma inside an element cannot be told apart from the separator.
                    If TypeOf (objOutParams.Item("sValue")) Is Array Then
                        arr = CType(objOutParams.Item("sValue"), Array)
                        For i = 0 To arr.GetUpperBound(0)
                            If i <> arr.GetUpperBound(0) Then
                                strA &= arr(i) & ","
                            Else
                                strA &= arr(i)
                            End If
                        Next
                    Else
                        strA = CType(objOutParams.Item("sValue"), String)
                    End If
                    clsRegistry.Dispose()
                    scpRegistryScope.Options.Username = Nothing
                    Return strA.Trim

            End Select
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Public Function GetWMIService(ByVal serviceName As String, ByVal Type As ServiceQueryType) As ROOT.CIMV2.Service
        Try
            Dim mainSearcher As ManagementObjectSearcher
            Dim mainCollection As ManagementObjectCollection
            Dim m As ManagementObject
            Dim cimvService As Remote_System_Query_Utility.ROOT.CIMV2.Service

            Dim sFilter As String = "="
            ' A "*" or "%" anywhere switches the comparison to LIKE, with "*" turned into the WQL
            ' "%". Example: Win* gives Name like 'Win%'. In LIKE mode an underscore also matches
            ' any single character.
            If InStr(serviceName, "*") > 0 Or InStr(serviceName, "%") > 0 Then
                serviceName = serviceName.Replace("*", "%")
                sFilter = "like"
            End If

            Select Case Type
                Case ServiceQueryType.PathName
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Service Where PathName " & sFilter & " '" & serviceName.Replace("\", "\\").Replace("'", "\'") & "'"))
                Case ServiceQueryType.Name
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Service Where Name " & sFilter & "  '" & serviceName.Replace("\", "\\").Replace("'", "\'") & "'"))
                Case ServiceQueryType.DisplayName
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Service Where DisplayName " & sFilter & "  '" & serviceName.Replace("\", "\\").Replace("'", "\'") & "'"))
            End Select

            Try
                mainCollection = mainSearcher.Get()

                ' Only the first match is kept, in the order WMI returns them. With no match,
                ' Nothing is returned.
                For Each m In mainCollection
                    cimvService = New Remote_System_Query_Utility.ROOT.CIMV2.Service(m)
                    Exit For
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvService

            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Public Function GetWMIComputerSystem() As ROOT.CIMV2.ComputerSystem
        Try
            Dim mainSearcher As New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_ComputerSystem"))
            Try
                Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
                Dim m As ManagementObject
                Dim cimvService As Remote_System_Query_Utility.ROOT.CIMV2.ComputerSystem

                For Each m In mainCollection
                    cimvService = New Remote_System_Query_Utility.ROOT.CIMV2.ComputerSystem(m)
                    Exit For
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvService

            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Public Function GetWMIOperatingSystem() As ROOT.CIMV2.OperatingSystem
        Try
            Dim mainSearcher As New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_OperatingSystem"))
            Try
                Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
                Dim m As ManagementObject
                Dim cimvService As Remote_System_Query_Utility.ROOT.CIMV2.OperatingSystem

                For Each m In mainCollection
                    cimvService = New Remote_System_Query_Utility.ROOT.CIMV2.OperatingSystem(m)
                    Exit For
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvService

            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Stops at the first adapter with IPEnabled set. A computer with several IP-enabled adapters
    ''' yields only the first.
    ''' </summary>
    Public Function GetWMINetwork() As ROOT.CIMV2.NetworkAdapterConfiguration
        Try
            Dim mainSearcher As New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_NetworkAdapterConfiguration"))
            Try
                Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
                Dim m As ManagementObject
                Dim cimvNetwork As ROOT.CIMV2.NetworkAdapterConfiguration

                For Each m In mainCollection
                    cimvNetwork = New ROOT.CIMV2.NetworkAdapterConfiguration(m)
                    If cimvNetwork.IPEnabled Then
                        Exit For
                    End If
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvNetwork
            Catch e As Exception

            End Try

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' The Type argument picks the column. With the default empty name, the filter is an exact
    ''' match on an empty string.
    ''' </summary>
    Public Function GetWMIPrinter(ByVal Type As PrinterQueryType, Optional ByVal PrinterName As String = "") As ROOT.CIMV2.Printer
        Try
            Dim mainSearcher As ManagementObjectSearcher
            Dim mainCollection As ManagementObjectCollection
            Dim m As ManagementObject
            Dim cimvPrinter As ROOT.CIMV2.Printer
            Dim sFilter As String = "="
            If InStr(PrinterName, "*") > 0 Or InStr(PrinterName, "%") > 0 Then
                PrinterName = PrinterName.Replace("*", "%")
                sFilter = "like"
            End If

            Select Case Type

                Case PrinterQueryType.PortName
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Printer Where PortName " & sFilter & " '" & PrinterName.Replace("\", "\\").Replace("'", "\'") & "'"))
                Case PrinterQueryType.PrinterName
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Printer Where Name " & sFilter & " '" & PrinterName.Replace("\", "\\").Replace("'", "\'") & "'"))
            End Select

            Try
                mainCollection = mainSearcher.Get()

                For Each m In mainCollection
                    cimvPrinter = New ROOT.CIMV2.Printer(m)
                    Exit For
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvPrinter

            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Exact match only, with no wildcard handling. Win32_Environment holds separate instances per
    ''' user and for the system, so only the first returned entry with this name is kept.
    ''' </summary>
    Public Function GetWMIEnvironment(ByVal VariableName As String) As ROOT.CIMV2.Environment
        Try
            Dim sFilter As String = "="
            Dim mainSearcher As New ManagementObjectSearcher(scope, New ObjectQuery("Select * from Win32_Environment Where Name = '" & VariableName.Replace("\", "\\").Replace("'", "\'") & "'"))
            Try
                Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
                Dim m As ManagementObject
                Dim cimvEnvironment As ROOT.CIMV2.Environment

                For Each m In mainCollection
                    cimvEnvironment = New ROOT.CIMV2.Environment(m)
                    Exit For
                Next
                mainCollection.Dispose()
                m.Dispose()
                mainSearcher.Dispose()
                Return cimvEnvironment
            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Public Function GetADEntry()
    End Function
    Public Function GetWMIFile(ByVal fileName As String) As ROOT.CIMV2.DataFile
        Try
            Dim sFilter As String = "="
            Try
                ' The whole path is upper-cased before the tokens are replaced, so %SystemRoot% in
                ' any case is found. WQL string comparisons ignore case, so this does not change
                ' which files match.
                fileName = fileName.ToUpper.Replace("%SYSTEMROOT%", GetRegistryValue(RegistryHive.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "PathName"))
                fileName = fileName.ToUpper.Replace("%WINDIR%", GetRegistryValue(RegistryHive.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "PathName"))
            Catch ex As Exception
                Return Nothing
            End Try
            If InStr(fileName, "*") > 0 Or InStr(fileName, "%") > 0 Then
                fileName = fileName.Replace("*", "%")
                sFilter = "Like"
            End If

            Dim mainSearcher As ManagementObjectSearcher
            ' With a backslash, the whole string is compared against the full path in Name.
            ' Without one, the string is split into FileName and Extension. Example: notepad.exe
            ' gives FileName 'notepad' and Extension 'exe'. The query is then not limited to a
            ' folder.
            If InStr(fileName, "\") > 0 Then
                mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from CIM_DataFile Where Name " & sFilter & " '" & fileName.Replace("\", "\\").Replace("'", "\'") & "'"))
            Else

                Dim strExtension As String = System.IO.Path.GetExtension(fileName).Replace(".", "")
                Dim strFileName As String = System.IO.Path.GetFileNameWithoutExtension(fileName)
                If strExtension IsNot Nothing Then
                    ' Here a wildcard applies only to the extension; FileName is always an exact
                    ' match. No backslash can be present, so only quotes are escaped.
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from CIM_DataFile Where FileName = '" & strFileName.Replace("'", "\'") & "' and Extension " & sFilter & " '" & strExtension.Replace("'", "\'") & "'"))
                Else
                    mainSearcher = New ManagementObjectSearcher(scope, New ObjectQuery("Select * from CIM_DataFile Where FileName " & sFilter & " '" & strFileName.Replace("'", "\'") & "'"))
                End If
            End If

            Try
                Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
                Dim m As ManagementObject
                Dim cimFile As ROOT.CIMV2.DataFile

                For Each m In mainCollection
                    cimFile = New Remote_System_Query_Utility.ROOT.CIMV2.DataFile(m)
                    Exit For
                Next
                m.Dispose()
                mainCollection.Dispose()
                mainSearcher.Dispose()
                Return cimFile
            Catch e As Exception
                Return Nothing
            End Try

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

#End Region
#Region "MISC Functions"
    ''' <summary>
    ''' Shows a message box with the creation date of each file whose full path matches. No file is
    ''' removed, and errors are swallowed.
    ''' </summary>
    Function DeleteFile(ByVal filePath As String)
        Try
            Dim mainSearcher As New ManagementObjectSearcher(scope, New ObjectQuery("Select * from CIM_DataFile Where Name = '" & filePath.Replace("\", "\\").Replace("'", "\'") & "'"))
            Dim mainCollection As ManagementObjectCollection = mainSearcher.Get()
            Dim m As ManagementObject
            Dim cimvEnvironment As ROOT.CIMV2.DataFile

            For Each m In mainCollection
                cimvEnvironment = New ROOT.CIMV2.DataFile(m)
                MsgBox(cimvEnvironment.CreationDate)
            Next

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Puts a space before every upper-case letter, then trims. Example: AccessDenied gives "Access
    ''' Denied". A run of capitals splits letter by letter, so IPAddress gives "I P Address". An
    ''' empty input gives an empty string.
    ''' </summary>
    Public Function SplitWords(ByVal s As String) As String
        Dim c As Char
        ' Loop Thru The String
        For Each c In s
            ' If Char Is Upper Then Add Space
            If Char.IsUpper(c) Then SplitWords &= " "
            ' Add The Char
            SplitWords &= c
        Next
        ' Trim The String
        SplitWords = Trim(SplitWords)
    End Function
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Holds the most recent message. Later successful calls do not clear it.
    ''' </summary>
    Public ReadOnly Property GetLastError() As String
        Get
            Return _LastError
        End Get
    End Property
    Public Property ProcessName() As String
        Get
            Return Me._ProcessName
        End Get
        Set(ByVal Value As String)
            Me._ProcessName = Value
        End Set
    End Property
    Public Property myThread() As System.Threading.Thread
        Get
            Return Me._myThread
        End Get
        Set(ByVal Value As System.Threading.Thread)
            Me._myThread = Value
        End Set
    End Property
    ''' <summary>
    ''' Only ProcessExist and TerminateProcess set this, and nothing resets it.
    ''' </summary>
    Public ReadOnly Property HasErrors() As Boolean
        Get
            Return Me._HasErrors
        End Get

    End Property
#End Region


End Class
