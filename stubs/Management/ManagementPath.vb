' Stand-in for System.Management.ManagementPath and ManagementScope: WMI object paths
' (\\server\namespace:Class.Key="value") and the connection to a target computer's WMI service, which
' Connect checks against the target's host file (stubs/hosts, see Hosts.vb).

Namespace System.Management

    Public Class ManagementPath
        Private _server As String = ""
        Private _namespace As String = ""
        Private _relative As String = ""

        Public Sub New()
        End Sub

        Public Sub New(path As String)
            Me.Path = path
        End Sub

        Public Property Path As String
            Get
                Dim s As String = ""
                If _server <> "" Then s = "\\" & _server
                If _namespace <> "" Then s = If(s = "", _namespace, s & "\" & _namespace)
                If _relative <> "" Then s = If(s = "", _relative, s & ":" & _relative)
                Return s
            End Get
            Set(value As String)
                _server = "" : _namespace = "" : _relative = ""
                Dim rest As String = If(value, "")
                If rest.StartsWith("\\") OrElse rest.StartsWith("//") Then
                    rest = rest.Substring(2)
                    Dim cut As Integer = rest.IndexOfAny(New Char() {"\"c, "/"c})
                    If cut < 0 Then
                        _server = rest : Return
                    End If
                    _server = rest.Substring(0, cut)
                    rest = rest.Substring(cut + 1)
                    If rest.IndexOf(":"c) < 0 Then
                        NamespacePath = rest : Return
                    End If
                End If
                Dim quote As Integer = rest.IndexOf(""""c)
                Dim colon As Integer = rest.IndexOf(":"c)
                Dim slash As Integer = rest.IndexOfAny(New Char() {"\"c, "/"c})
                If colon >= 0 AndAlso (quote < 0 OrElse colon < quote) Then
                    NamespacePath = rest.Substring(0, colon)
                    _relative = rest.Substring(colon + 1)
                ElseIf slash >= 0 AndAlso (quote < 0 OrElse slash < quote) Then
                    NamespacePath = rest
                Else
                    _relative = rest
                End If
            End Set
        End Property

        Friend ReadOnly Property Server As String
            Get
                Return _server
            End Get
        End Property

        Public Property NamespacePath As String
            Get
                Return _namespace
            End Get
            Set(value As String)
                _namespace = If(value, "").Replace("/"c, "\"c).Trim("\"c)
            End Set
        End Property

        Public Property ClassName As String
            Get
                Dim cut As Integer = _relative.IndexOfAny(New Char() {"."c, "="c})
                Return If(cut < 0, _relative, _relative.Substring(0, cut)).Trim()
            End Get
            Set(value As String)
                _relative = If(value, "")
            End Set
        End Property

        ' The key values of an instance path (Class.K1="v",K2=3); empty for a class or singleton path.
        Friend Function Keys() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim dot As Integer = _relative.IndexOf("."c)
            If dot < 0 Then Return result
            Dim s As String = _relative.Substring(dot + 1)
            Dim i As Integer = 0
            While i < s.Length
                Dim eq As Integer = s.IndexOf("="c, i)
                If eq < 0 Then Exit While
                Dim name As String = s.Substring(i, eq - i).Trim()
                Dim value As New Text.StringBuilder()
                i = eq + 1
                If i < s.Length AndAlso s(i) = """"c Then
                    i += 1
                    While i < s.Length AndAlso s(i) <> """"c
                        If s(i) = "\"c AndAlso i + 1 < s.Length Then i += 1
                        value.Append(s(i))
                        i += 1
                    End While
                    i += 1
                Else
                    While i < s.Length AndAlso s(i) <> ","c
                        value.Append(s(i))
                        i += 1
                    End While
                End If
                result(name) = value.ToString().Trim()
                While i < s.Length AndAlso (s(i) = ","c OrElse s(i) = " "c)
                    i += 1
                End While
            End While
            Return result
        End Function
    End Class

    Public Class ManagementScope
        Private _path As ManagementPath
        Private _options As ConnectionOptions
        Private _connected As Boolean
        ' The target's data, loaded by Connect.
        Friend Host As HostData

        Public Sub New()
            Me.New(New ManagementPath("\\.\root\cimv2"), Nothing)
        End Sub

        Public Sub New(path As String, options As ConnectionOptions)
            Me.New(New ManagementPath(path), options)
        End Sub

        Public Sub New(path As ManagementPath, options As ConnectionOptions)
            _path = If(path, New ManagementPath("\\.\root\cimv2"))
            _options = If(options, New ConnectionOptions())
        End Sub

        ' Like the real class, the setter rejects Nothing with ArgumentNullException.
        Public Property Path As ManagementPath
            Get
                Return _path
            End Get
            Set(value As ManagementPath)
                If value Is Nothing Then Throw New ArgumentNullException("value")
                _path = value
                _connected = False
            End Set
        End Property

        Public Property Options As ConnectionOptions
            Get
                Return _options
            End Get
            Set(value As ConnectionOptions)
                If value Is Nothing Then Throw New ArgumentNullException("value")
                _options = value
                _connected = False
            End Set
        End Property

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _connected
            End Get
        End Property

        ' Throws COMException (RPC server unavailable) when the target has no host file,
        ' UnauthorizedAccessException for a wrong user or password, ManagementException for an
        ' unknown namespace.
        Public Sub Connect()
            Host = Hosts.Connect(_path, _options)
            _connected = True
        End Sub

        Friend Sub EnsureConnected()
            If Not _connected OrElse Host Is Nothing Then Connect()
        End Sub

        Friend ReadOnly Property NamespaceName As String
            Get
                Return If(_path.NamespacePath = "", "root\cimv2", _path.NamespacePath)
            End Get
        End Property
    End Class

End Namespace
