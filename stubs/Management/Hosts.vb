' Stand-in for the WMI service of the target computers, behind the System.Management stand-in: the class
' definitions (Classes.xml, embedded), the host files that describe each target (stubs/hosts/<name>.xml,
' folder from WMI_HOSTS_DIR), the connection check, and the methods the programs call:
' StdRegProv.Get*Value (the host file's registry), Win32_Process.Create / Terminate (real processes on
' this machine, the host's C:\ being its folder <name>/C$) and Win32_OperatingSystem.Win32Shutdown
' (recorded in <name>.shutdown.log beside the host file).
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace System.Management

    Friend Class CimProp
        Friend Name As String
        Friend Type As CimType
        Friend IsArray As Boolean
        Friend DefaultValue As Object
    End Class

    Friend Class CimMethod
        Friend Name As String
        Friend InParams As New List(Of CimProp)
        Friend OutParams As New List(Of CimProp)
    End Class

    Friend Class CimClass
        Friend Name As String
        Friend NamespaceName As String
        Friend Keys As String()
        Friend Derivation As String()
        Friend Props As New List(Of CimProp)
        Friend Methods As New List(Of CimMethod)

        Friend Function FindProp(name As String) As CimProp
            Return Props.Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function FindMethod(name As String) As CimMethod
            Return Methods.Find(Function(m) String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ' This class, or derived from className.
        Friend Function IsA(className As String) As Boolean
            Return String.Equals(Name, className, StringComparison.OrdinalIgnoreCase) OrElse
                Array.Exists(Derivation, Function(d) String.Equals(d, className, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Friend Class CimInstance
        Friend ClassDef As CimClass
        Friend Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(cls As CimClass)
            ClassDef = cls
        End Sub

        Friend Function Value(name As String) As Object
            Dim v As Object = Nothing
            Values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Friend NotInheritable Class Schema
        Private Shared ReadOnly Classes As List(Of CimClass) = Load()

        Private Shared Function Load() As List(Of CimClass)
            Dim doc As New XmlDocument()
            Using s As Stream = GetType(Schema).Assembly.GetManifestResourceStream("Management.Classes.xml")
                doc.Load(s)
            End Using
            Dim result As New List(Of CimClass)
            For Each ns As XmlElement In doc.DocumentElement.SelectNodes("namespace")
                For Each c As XmlElement In ns.SelectNodes("class")
                    Dim cls As New CimClass With {
                        .Name = c.GetAttribute("name"), .NamespaceName = ns.GetAttribute("name"),
                        .Keys = c.GetAttribute("key").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries),
                        .Derivation = c.GetAttribute("derivation").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)}
                    For Each p As XmlElement In c.SelectNodes("property")
                        cls.Props.Add(ReadProp(p))
                    Next
                    For Each m As XmlElement In c.SelectNodes("method")
                        Dim method As New CimMethod With {.Name = m.GetAttribute("name")}
                        For Each p As XmlElement In m.SelectNodes("in")
                            method.InParams.Add(ReadProp(p))
                        Next
                        method.OutParams.Add(New CimProp With {.Name = "ReturnValue", .Type = CimType.UInt32})
                        For Each p As XmlElement In m.SelectNodes("out")
                            method.OutParams.Add(ReadProp(p))
                        Next
                        cls.Methods.Add(method)
                    Next
                    result.Add(cls)
                Next
            Next
            Return result
        End Function

        Private Shared Function ReadProp(e As XmlElement) As CimProp
            Dim t As String = e.GetAttribute("type")
            Dim p As New CimProp With {.Name = e.GetAttribute("name"), .IsArray = t.EndsWith("[]")}
            p.Type = CType([Enum].Parse(GetType(CimType), t.Replace("[]", "")), CimType)
            If e.HasAttribute("default") Then p.DefaultValue = CimValues.FromText(e.GetAttribute("default"), p.Type)
            Return p
        End Function

        Friend Shared Function Find(namespaceName As String, className As String) As CimClass
            Return Classes.Find(Function(c) String.Equals(c.Name, className, StringComparison.OrdinalIgnoreCase) AndAlso
                                            String.Equals(c.NamespaceName, namespaceName, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Shared Function FindAny(className As String) As CimClass
            Return Classes.Find(Function(c) String.Equals(c.Name, className, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Shared Function IsNamespace(namespaceName As String) As Boolean
            Return Classes.Exists(Function(c) String.Equals(c.NamespaceName, namespaceName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    ' CLR values of the CIM types: UInt8..UInt64 as Byte..UInt64, DateTime as String (DMTF), Object as
    ' ManagementBaseObject; arrays typed.
    Friend NotInheritable Class CimValues
        Friend Shared Function ToCim(value As Object, type As CimType, isArray As Boolean) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If Not isArray Then Return ToScalar(value, type)
            Dim src As Array = If(TryCast(value, Array), New Object() {value})
            Dim result As Array = Array.CreateInstance(ClrType(type), src.Length)
            For i As Integer = 0 To src.Length - 1
                result.SetValue(ToScalar(src.GetValue(i), type), i)
            Next
            Return result
        End Function

        Private Shared Function ToScalar(v As Object, type As CimType) As Object
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Select Case type
                Case CimType.UInt8 : Return Convert.ToByte(v, inv)
                Case CimType.SInt16 : Return Convert.ToInt16(v, inv)
                Case CimType.UInt16 : Return Convert.ToUInt16(v, inv)
                Case CimType.SInt32 : Return Convert.ToInt32(v, inv)
                Case CimType.UInt32 : Return Convert.ToUInt32(v, inv)
                Case CimType.SInt64 : Return Convert.ToInt64(v, inv)
                Case CimType.UInt64 : Return Convert.ToUInt64(v, inv)
                Case CimType.Boolean
                    If TypeOf v Is String Then
                        Dim s As String = CStr(v).Trim()
                        If s = "1" OrElse s = "0" Then Return s = "1"
                        Return Boolean.Parse(s)
                    End If
                    Return Convert.ToBoolean(v, inv)
                Case CimType.DateTime
                    If TypeOf v Is DateTime Then Return ManagementDateTimeConverter.ToDmtfDateTime(CDate(v))
                    Return Convert.ToString(v, inv)
                Case CimType.Object
                    Return v
                Case Else
                    Return Convert.ToString(v, inv)
            End Select
        End Function

        Private Shared Function ClrType(type As CimType) As Type
            Select Case type
                Case CimType.UInt8 : Return GetType(Byte)
                Case CimType.SInt16 : Return GetType(Short)
                Case CimType.UInt16 : Return GetType(UShort)
                Case CimType.SInt32 : Return GetType(Integer)
                Case CimType.UInt32 : Return GetType(UInteger)
                Case CimType.SInt64 : Return GetType(Long)
                Case CimType.UInt64 : Return GetType(ULong)
                Case CimType.Boolean : Return GetType(Boolean)
                Case CimType.Object : Return GetType(ManagementBaseObject)
                Case Else : Return GetType(String)
            End Select
        End Function

        ' Text of a host file: numbers decimal or 0x hex, Boolean true/false.
        Friend Shared Function FromText(text As String, type As CimType) As Object
            If type <> CimType.String AndAlso type <> CimType.DateTime AndAlso text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then
                Return ToScalar(ULong.Parse(text.Substring(2), NumberStyles.HexNumber, CultureInfo.InvariantCulture), type)
            End If
            Return ToScalar(text, type)
        End Function
    End Class

    Friend Class RegValue
        Friend Kind As String      ' REG_SZ, REG_EXPAND_SZ, REG_MULTI_SZ, REG_DWORD, REG_BINARY
        Friend Data As Object      ' String, String(), UInt32, Byte()
    End Class

    ' One target computer, read from its host file at each Connect.
    Friend Class HostData
        Friend Name As String            ' the network name: the file name without .xml
        Friend Folder As String          ' <hosts dir>/<Name>, holding C$ (and other drives' X$)
        Friend ComputerName As String
        Friend Account As String         ' the account connected with, Nothing = the current account
        Friend Instances As New List(Of CimInstance)
        Friend Registry As New Dictionary(Of String, Dictionary(Of String, RegValue))(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _accounts As New List(Of String())

        Friend Shared Function Load(file As String) As HostData
            Dim doc As New XmlDocument()
            doc.Load(file)
            Dim root As XmlElement = doc.DocumentElement
            Dim host As New HostData With {
                .Name = IO.Path.GetFileNameWithoutExtension(file),
                .ComputerName = root.GetAttribute("computer")}
            host.Folder = IO.Path.Combine(IO.Path.GetDirectoryName(file), host.Name)
            For Each a As XmlElement In root.SelectNodes("account")
                host._accounts.Add(New String() {a.GetAttribute("user"), a.GetAttribute("password")})
            Next
            For Each e As XmlElement In root.SelectNodes("instances/*")
                Dim cls As CimClass = Schema.FindAny(e.LocalName)
                If cls Is Nothing Then Throw New InvalidDataException(file & ": unknown class " & e.LocalName)
                Dim inst As New CimInstance(cls)
                For Each a As XmlAttribute In e.Attributes
                    Dim p As CimProp = PropOf(cls, a.Name, file)
                    inst.Values(p.Name) = If(p.IsArray, CimValues.ToCim(New Object() {CimValues.FromText(a.Value, p.Type)}, p.Type, True), CimValues.FromText(a.Value, p.Type))
                Next
                For Each c As XmlElement In e.SelectNodes("*")
                    Dim p As CimProp = PropOf(cls, c.LocalName, file)
                    inst.Values(p.Name) = CimValues.ToCim(Items(c, p.Type), p.Type, True)
                Next
                host.Instances.Add(inst)
            Next
            For Each k As XmlElement In root.SelectNodes("registry/key")
                Dim values As New Dictionary(Of String, RegValue)(StringComparer.OrdinalIgnoreCase)
                For Each v As XmlElement In k.SelectNodes("value")
                    Dim rv As New RegValue With {.Kind = v.GetAttribute("type").ToUpperInvariant()}
                    Select Case rv.Kind
                        Case "REG_SZ", "REG_EXPAND_SZ" : rv.Data = v.InnerText
                        Case "REG_MULTI_SZ" : rv.Data = CimValues.ToCim(Items(v, CimType.String), CimType.String, True)
                        Case "REG_DWORD" : rv.Data = CimValues.FromText(v.InnerText.Trim(), CimType.UInt32)
                        Case "REG_BINARY"
                            rv.Data = Array.ConvertAll(v.InnerText.Split(New Char() {" "c, ","c, ControlChars.Lf, ControlChars.Cr, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries),
                                                       Function(b) Byte.Parse(b, NumberStyles.HexNumber, CultureInfo.InvariantCulture))
                        Case Else : Throw New InvalidDataException(file & ": unknown registry type " & rv.Kind)
                    End Select
                    values(v.GetAttribute("name")) = rv
                Next
                host.Registry(KeyName(k.GetAttribute("path"))) = values
            Next
            Return host
        End Function

        Private Shared Function PropOf(cls As CimClass, name As String, file As String) As CimProp
            Dim p As CimProp = cls.FindProp(name)
            If p Is Nothing Then Throw New InvalidDataException(file & ": " & cls.Name & " has no property " & name)
            Return p
        End Function

        Private Shared Function Items(e As XmlElement, type As CimType) As Object()
            Dim list As New List(Of Object)
            For Each v As XmlElement In e.SelectNodes("v")
                list.Add(CimValues.FromText(v.InnerText, type))
            Next
            Return list.ToArray()
        End Function

        ' "HKLM\SOFTWARE\X" or "HKEY_LOCAL_MACHINE\SOFTWARE\X" -> "2147483650\SOFTWARE\X"
        Friend Shared Function KeyName(path As String) As String
            Dim cut As Integer = path.IndexOf("\"c)
            Dim hive As String = If(cut < 0, path, path.Substring(0, cut)).ToUpperInvariant()
            Dim rest As String = If(cut < 0, "", path.Substring(cut + 1))
            Dim number As UInteger
            Select Case hive
                Case "HKCR", "HKEY_CLASSES_ROOT" : number = &H80000000UI
                Case "HKCU", "HKEY_CURRENT_USER" : number = &H80000001UI
                Case "HKLM", "HKEY_LOCAL_MACHINE" : number = &H80000002UI
                Case "HKU", "HKEY_USERS" : number = &H80000003UI
                Case "HKCC", "HKEY_CURRENT_CONFIG" : number = &H80000005UI
                Case Else : Throw New InvalidDataException("unknown registry hive " & hive)
            End Select
            Return KeyName(number, rest)
        End Function

        Friend Shared Function KeyName(hive As UInteger, subKey As String) As String
            Return hive.ToString(CultureInfo.InvariantCulture) & "\" & If(subKey, "").Trim("\"c)
        End Function

        Friend Function AllowsAccount(user As String, password As String) As Boolean
            Dim name As String = user.Substring(user.LastIndexOf("\"c) + 1)
            If name.Contains("@") Then name = name.Substring(0, name.IndexOf("@"c))
            Return _accounts.Exists(Function(a) String.Equals(a(0), name, StringComparison.OrdinalIgnoreCase) AndAlso a(1) = If(password, ""))
        End Function

        ' A Windows path of this host (C:\dir\file) as a path on this machine (<Folder>/C$/dir/file).
        Friend Function LocalPath(windowsPath As String) As String
            Dim m As Match = Regex.Match(windowsPath, "^([A-Za-z]):\\?(.*)$")
            If Not m.Success Then Return windowsPath.Replace("\"c, "/"c)
            Return IO.Path.Combine(IO.Path.Combine(Folder, m.Groups(1).Value.ToUpperInvariant() & "$"), m.Groups(2).Value.Replace("\"c, "/"c))
        End Function

        Friend Function OsValue(name As String) As String
            Dim os As CimInstance = Instances.Find(Function(i) i.ClassDef.Name = "Win32_OperatingSystem")
            Return If(os Is Nothing, Nothing, CStr(os.Value(name)))
        End Function
    End Class

    Friend NotInheritable Class Hosts
        ' WMI_HOSTS_DIR, else the nearest stubs/hosts above the program's folder.
        Friend Shared Function Directory() As String
            Dim dir As String = Environment.GetEnvironmentVariable("WMI_HOSTS_DIR")
            If Not String.IsNullOrEmpty(dir) Then Return dir
            Dim d As DirectoryInfo = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            While d IsNot Nothing
                Dim candidate As String = IO.Path.Combine(IO.Path.Combine(d.FullName, "stubs"), "hosts")
                If IO.Directory.Exists(candidate) Then Return candidate
                d = d.Parent
            End While
            Return IO.Path.Combine("stubs", "hosts")
        End Function

        Friend Shared Function Connect(path As ManagementPath, options As ConnectionOptions) As HostData
            Dim server As String = If(path.Server = "" OrElse path.Server = ".", "localhost", path.Server)
            Dim file As String = Nothing
            If IO.Directory.Exists(Directory()) Then
                For Each f As String In IO.Directory.GetFiles(Directory(), "*.xml")
                    If String.Equals(IO.Path.GetFileNameWithoutExtension(f), server, StringComparison.OrdinalIgnoreCase) Then file = f
                Next
            End If
            If file Is Nothing Then Throw New COMException("The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)", &H800706BA)
            Dim host As HostData = HostData.Load(file)
            If Not String.IsNullOrEmpty(options.Username) Then
                If Not host.AllowsAccount(options.Username, options.PasswordText) Then
                    Throw New UnauthorizedAccessException("Access is denied. (Exception from HRESULT: 0x80070005 (E_ACCESSDENIED))")
                End If
                host.Account = options.Username
            End If
            If Not Schema.IsNamespace(If(path.NamespacePath = "", "root\cimv2", path.NamespacePath)) Then
                Throw New ManagementException(ManagementStatus.InvalidNamespace)
            End If
            Return host
        End Function
    End Class

    ' The instances of a class on a host, and the methods.
    Friend NotInheritable Class Provider
        Private Class Started
            Friend Proc As Diagnostics.Process
            Friend Instance As CimInstance
        End Class

        ' Per host name: processes started by Create, and handles of the host file's processes ended
        ' by Terminate (for the life of this program).
        Private Shared ReadOnly Running As New Dictionary(Of String, List(Of Started))(StringComparer.OrdinalIgnoreCase)
        Private Shared ReadOnly Ended As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private Shared ReadOnly Gate As New Object()

        Friend Shared Function Instances(scope As ManagementScope, cls As CimClass) As List(Of CimInstance)
            Dim host As HostData = scope.Host
            Dim result As New List(Of CimInstance)
            SyncLock Gate
                For Each inst As CimInstance In host.Instances
                    If Not inst.ClassDef.IsA(cls.Name) OrElse Not String.Equals(inst.ClassDef.NamespaceName, cls.NamespaceName, StringComparison.OrdinalIgnoreCase) Then Continue For
                    If inst.ClassDef.Name = "Win32_Process" AndAlso Ended.Contains(host.Name & "|" & CStr(inst.Value("Handle"))) Then Continue For
                    result.Add(inst)
                Next
                If Schema.Find("root\cimv2", "Win32_Process").IsA(cls.Name) AndAlso Running.ContainsKey(host.Name) Then
                    Running(host.Name).RemoveAll(Function(s) s.Proc.HasExited)
                    For Each s As Started In Running(host.Name)
                        result.Add(s.Instance)
                    Next
                End If
            End SyncLock
            Return result
        End Function

        Friend Shared Function Invoke(target As ManagementObject, method As CimMethod, inParams As ManagementBaseObject) As ManagementBaseObject
            Dim scope As ManagementScope = target.ConnectedScope
            Dim outParams As New ManagementBaseObject(method.OutParams)
            Dim rc As UInteger
            Select Case (target.ClassName & "." & method.Name).ToLowerInvariant()
                Case "stdregprov.getstringvalue" : rc = GetValue(scope.Host, inParams, "REG_SZ", outParams, "sValue")
                Case "stdregprov.getexpandedstringvalue" : rc = GetValue(scope.Host, inParams, "REG_EXPAND_SZ", outParams, "sValue")
                Case "stdregprov.getmultistringvalue" : rc = GetValue(scope.Host, inParams, "REG_MULTI_SZ", outParams, "sValue")
                Case "stdregprov.getdwordvalue" : rc = GetValue(scope.Host, inParams, "REG_DWORD", outParams, "uValue")
                Case "stdregprov.getbinaryvalue" : rc = GetValue(scope.Host, inParams, "REG_BINARY", outParams, "uValue")
                Case "win32_process.create" : rc = Create(scope.Host, inParams, outParams)
                Case "win32_process.terminate" : rc = Terminate(scope.Host, CStr(target("Handle")))
                Case "win32_operatingsystem.win32shutdown" : rc = Shutdown(scope.Host, inParams)
                Case Else : Throw New ManagementException(ManagementStatus.NotSupported)
            End Select
            outParams("ReturnValue") = rc
            Return outParams
        End Function

        Private Shared Function Arg(inParams As ManagementBaseObject, name As String) As Object
            Return If(inParams Is Nothing, Nothing, inParams(name))
        End Function

        ' 0 = read; 2 = no such key or value; WBEM_E_TYPE_MISMATCH when the value is of another type.
        Private Shared Function GetValue(host As HostData, inParams As ManagementBaseObject, kind As String, outParams As ManagementBaseObject, outName As String) As UInteger
            Dim hive As Object = Arg(inParams, "hDefKey")
            Dim values As Dictionary(Of String, RegValue) = Nothing
            If Not host.Registry.TryGetValue(HostData.KeyName(If(hive Is Nothing, &H80000002UI, CUInt(hive)), CStr(Arg(inParams, "sSubKeyName"))), values) Then Return 2
            Dim v As RegValue = Nothing
            If Not values.TryGetValue(If(CStr(Arg(inParams, "sValueName")), ""), v) Then Return 2
            If v.Kind <> kind Then Return &H80041005UI
            outParams(outName) = If(kind = "REG_EXPAND_SZ", Expand(host, CStr(v.Data)), v.Data)
            Return 0
        End Function

        ' %NAME% from the host's system environment (Win32_Environment of <SYSTEM>) and SystemRoot.
        Private Shared Function Expand(host As HostData, text As String) As String
            Dim vars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            vars("SystemRoot") = host.OsValue("WindowsDirectory")
            vars("SystemDrive") = host.OsValue("SystemDrive")
            For Each inst As CimInstance In host.Instances
                If inst.ClassDef.Name = "Win32_Environment" AndAlso CStr(inst.Value("UserName")) = "<SYSTEM>" Then vars(CStr(inst.Value("Name"))) = CStr(inst.Value("VariableValue"))
            Next
            For pass As Integer = 1 To 2
                text = Regex.Replace(text, "%([^%]+)%", Function(m) If(vars.ContainsKey(m.Groups(1).Value) AndAlso vars(m.Groups(1).Value) IsNot Nothing, vars(m.Groups(1).Value), m.Value))
            Next
            Return text
        End Function

        ' Starts the command line on this machine through /bin/sh, paths X:\... taken as the host's
        ' X$ folder. The program is looked up like Windows does (given path, current directory, system
        ' and Windows directories) and then on PATH; a PE file runs with mono, an ELF file directly,
        ' anything else with /bin/sh. 0 = started, 9 = path not found, 21 = invalid parameter.
        Private Shared Function Create(host As HostData, inParams As ManagementBaseObject, outParams As ManagementBaseObject) As UInteger
            Dim commandLine As String = CStr(Arg(inParams, "CommandLine"))
            Dim currentDirectory As String = CStr(Arg(inParams, "CurrentDirectory"))
            If String.IsNullOrEmpty(commandLine) OrElse commandLine.Trim() = "" Then Return 21
            Dim cwd As String = host.LocalPath(If(String.IsNullOrEmpty(currentDirectory), "C:\", currentDirectory))
            If Not IO.Directory.Exists(cwd) Then Return 9

            Dim m As Match = Regex.Match(commandLine.Trim(), "^(?:""([^""]*)""?|(\S+))(.*)$", RegexOptions.Singleline)
            Dim program As String = If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value)
            Dim found As String = FindProgram(host, program, cwd)
            If found Is Nothing Then Return 9

            Dim head As Byte() = New Byte(3) {}
            Using f As FileStream = IO.File.OpenRead(found)
                f.Read(head, 0, 4)
            End Using
            Dim runner As String = "/bin/sh "
            If head(0) = AscW("M"c) AndAlso head(1) = AscW("Z"c) Then runner = "mono "
            If head(0) = &H7F AndAlso head(1) = AscW("E"c) AndAlso head(2) = AscW("L"c) AndAlso head(3) = AscW("F"c) Then runner = ""
            Dim args As String = Regex.Replace(m.Groups(3).Value, """([A-Za-z]:\\[^""]*)""", Function(x) ShellQuote(host.LocalPath(x.Groups(1).Value)))
            args = Regex.Replace(args, "(?<![\w""'/])[A-Za-z]:\\[^\s""']*", Function(x) ShellQuote(host.LocalPath(x.Value)))

            Dim info As New Diagnostics.ProcessStartInfo("/bin/sh", "-c " & ShellQuote("exec " & runner & ShellQuote(found) & args))
            info.UseShellExecute = False
            info.WorkingDirectory = cwd
            Dim proc As Diagnostics.Process = Diagnostics.Process.Start(info)

            Dim name As String = program.Substring(program.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
            Dim inst As New CimInstance(Schema.Find("root\cimv2", "Win32_Process"))
            Dim executablePath As String = WindowsPath(host, found)
            Dim values As Object() = {"Name", name, "Caption", name, "Description", name, "CommandLine", commandLine,
                "ExecutablePath", executablePath, "Handle", proc.Id.ToString(CultureInfo.InvariantCulture), "ProcessId", CUInt(proc.Id),
                "ParentProcessId", CUInt(Diagnostics.Process.GetCurrentProcess().Id), "CreationDate", ManagementDateTimeConverter.ToDmtfDateTime(DateTime.Now),
                "CreationClassName", "Win32_Process", "CSCreationClassName", "Win32_ComputerSystem", "CSName", host.ComputerName,
                "OSName", host.OsValue("Name"), "WindowsVersion", host.OsValue("Version"), "Priority", 8UI, "ThreadCount", 1UI, "SessionId", 0UI}
            For i As Integer = 0 To values.Length - 1 Step 2
                inst.Values(CStr(values(i))) = values(i + 1)
            Next
            SyncLock Gate
                If Not Running.ContainsKey(host.Name) Then Running(host.Name) = New List(Of Started)
                Running(host.Name).Add(New Started With {.Proc = proc, .Instance = inst})
            End SyncLock
            outParams("ProcessId") = CUInt(proc.Id)
            Return 0
        End Function

        Private Shared Function FindProgram(host As HostData, program As String, cwd As String) As String
            Dim candidates As New List(Of String)
            If Regex.IsMatch(program, "^[A-Za-z]:") Then
                candidates.Add(host.LocalPath(program))
            ElseIf program.IndexOfAny(New Char() {"\"c, "/"c}) >= 0 Then
                candidates.Add(IO.Path.Combine(cwd, program.Replace("\"c, "/"c)))
            Else
                candidates.Add(IO.Path.Combine(cwd, program))
                For Each windowsDir As String In New String() {host.OsValue("SystemDirectory"), host.OsValue("WindowsDirectory")}
                    If windowsDir IsNot Nothing Then candidates.Add(IO.Path.Combine(host.LocalPath(windowsDir), program))
                Next
                For Each dir As String In If(Environment.GetEnvironmentVariable("PATH"), "").Split(IO.Path.PathSeparator)
                    If dir <> "" Then candidates.Add(IO.Path.Combine(dir, program))
                Next
            End If
            For Each c As String In candidates
                If IO.File.Exists(c) Then Return c
                If IO.Path.GetExtension(c) = "" AndAlso IO.File.Exists(c & ".exe") Then Return c & ".exe"
            Next
            Return Nothing
        End Function

        ' <Folder>/C$/dir/file back to C:\dir\file; a path outside the host's drives stays as it is.
        Private Shared Function WindowsPath(host As HostData, localPath As String) As String
            Dim full As String = IO.Path.GetFullPath(localPath)
            Dim folder As String = IO.Path.GetFullPath(host.Folder) & "/"
            If Not full.StartsWith(folder) Then Return localPath
            Dim rest As String = full.Substring(folder.Length)
            Dim drive As String = rest.Substring(0, Math.Max(rest.IndexOf("/"c), 0))
            If Not Regex.IsMatch(drive, "^[A-Za-z]\$$") Then Return localPath
            Return drive.Substring(0, 1) & ":\" & rest.Substring(drive.Length + 1).Replace("/"c, "\"c)
        End Function

        Private Shared Function ShellQuote(s As String) As String
            Return "'" & s.Replace("'", "'\''") & "'"
        End Function

        ' A started process is killed with its children; a process of the host file leaves the list.
        Private Shared Function Terminate(host As HostData, handle As String) As UInteger
            SyncLock Gate
                If Running.ContainsKey(host.Name) Then
                    Dim s As Started = Running(host.Name).Find(Function(x) CStr(x.Instance.Value("Handle")) = handle)
                    If s IsNot Nothing Then
                        KillTree(s.Proc.Id)
                        s.Proc.WaitForExit(5000)
                        Running(host.Name).Remove(s)
                        Return 0
                    End If
                End If
                If host.Instances.Exists(Function(i) i.ClassDef.Name = "Win32_Process" AndAlso CStr(i.Value("Handle")) = handle) AndAlso
                   Ended.Add(host.Name & "|" & handle) Then Return 0
            End SyncLock
            Throw New ManagementException(ManagementStatus.NotFound)
        End Function

        Private Shared Sub KillTree(pid As Integer)
            For Each dir As String In IO.Directory.GetDirectories("/proc")
                Dim child As Integer
                If Not Integer.TryParse(IO.Path.GetFileName(dir), child) Then Continue For
                Try
                    Dim stat As String = IO.File.ReadAllText(IO.Path.Combine(dir, "stat"))
                    Dim fields As String() = stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)
                    If Integer.Parse(fields(1), CultureInfo.InvariantCulture) = pid Then KillTree(child)
                Catch ex As Exception
                End Try
            Next
            Try
                Diagnostics.Process.GetProcessById(pid).Kill()
            Catch ex As Exception
            End Try
        End Sub

        Private Shared Function Shutdown(host As HostData, inParams As ManagementBaseObject) As UInteger
            Dim flags As Integer = CInt(If(Arg(inParams, "Flags"), 0))
            Dim action As String
            Select Case flags And Not 4
                Case 0 : action = "Log Off"
                Case 1 : action = "Shutdown"
                Case 2 : action = "Reboot"
                Case 8 : action = "Power Off"
                Case Else : action = "Unknown"
            End Select
            If (flags And 4) <> 0 Then action = "Forced " & action
            Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) &
                " Win32Shutdown Flags=" & flags.ToString(CultureInfo.InvariantCulture) & " (" & action & ") Reserved=" &
                CInt(If(Arg(inParams, "Reserved"), 0)).ToString(CultureInfo.InvariantCulture) &
                " Account=" & If(host.Account, "(current account)") & Environment.NewLine
            SyncLock Gate
                IO.File.AppendAllText(IO.Path.Combine(Hosts.Directory(), host.Name & ".shutdown.log"), line)
            End SyncLock
            Return 0
        End Function
    End Class

End Namespace
