' Stand-in for System.DirectoryServices.DirectoryEntry, DirectoryEntries and SchemaNameCollection:
' the members the four programs call, on Novell.Directory.Ldap (paths and the domain: Ldap.vb).

Imports Novell.Directory.Ldap

Namespace System.DirectoryServices

    ''' <summary>
    ''' A directory object named by an LDAP path. Nothing is contacted until Properties, Children,
    ''' Name or InvokeGet is used; a bad path, an unreachable server or wrong credentials fail there.
    ''' Children come with their attributes already loaded.
    ''' </summary>
    Public Class DirectoryEntry
        Implements IDisposable

        Private ReadOnly _path As String
        Private ReadOnly _user As String
        Private ReadOnly _password As String
        Private _target As LdapTarget
        Private _properties As PropertyCollection
        ''' <summary>The class names Children is limited to (kept here: every Children read gives a
        ''' new DirectoryEntries).</summary>
        Friend ReadOnly SchemaNames As New SchemaNameCollection

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(ByVal path As String)
            Me.New(path, Nothing, Nothing)
        End Sub

        Public Sub New(ByVal path As String, ByVal username As String, ByVal password As String)
            _path = If(path, "")
            _user = username
            _password = password
        End Sub

        Friend Sub New(ByVal parent As DirectoryEntry, ByVal entry As LdapEntry)
            Dim dn As String = Ldap.AdDN(entry.DN)
            _path = parent._target.ChildPrefix & dn
            _user = parent._user
            _password = parent._password
            _target = New LdapTarget With {.Host = parent._target.Host, .Port = parent._target.Port, .DN = dn, .ChildPrefix = parent._target.ChildPrefix}
            _properties = New PropertyCollection(entry, Nothing)
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return _path
            End Get
        End Property

        ''' <summary>The object's RDN, e.g. OU=Sales or DC=example.</summary>
        Public ReadOnly Property Name() As String
            Get
                Return Ldap.FirstRdn(Target().DN)
            End Get
        End Property

        Public ReadOnly Property Properties() As PropertyCollection
            Get
                If _properties Is Nothing Then
                    Dim t As LdapTarget = Target()
                    Dim found As List(Of LdapEntry) = Ldap.Search(Connection(), t.DN, LdapConnection.SCOPE_BASE, "(objectClass=*)", Nothing)
                    _properties = New PropertyCollection(found(0), Nothing)
                End If
                Return _properties
            End Get
        End Property

        Public ReadOnly Property Children() As DirectoryEntries
            Get
                Return New DirectoryEntries(Me)
            End Get
        End Property

        ''' <summary>AccountDisabled: bit 2 of userAccountControl. Any other name: the property's
        ''' value.</summary>
        Public Function InvokeGet(ByVal propertyName As String) As Object
            If String.Equals(propertyName, "AccountDisabled", StringComparison.OrdinalIgnoreCase) Then
                Dim uac As PropertyValueCollection = Properties("userAccountControl")
                If uac.Count = 0 Then Throw NotInCache()
                Return (CLng(uac(0)) And 2) <> 0
            End If
            If Properties(propertyName).Count = 0 Then Throw NotInCache()
            Return Properties(propertyName).Value
        End Function

        Private Shared Function NotInCache() As Exception
            Return New System.Runtime.InteropServices.COMException("The directory property cannot be found in the cache.", &H8000500D)
        End Function

        ''' <summary>Bound connections are shared (Ldap.Connect), so there is nothing to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>Where the path leads, with the DN resolved (a path naming only a server gets the
        ''' server's first naming context).</summary>
        Friend Function Target() As LdapTarget
            If _target Is Nothing Then
                Dim t As LdapTarget = Ldap.Parse(_path)
                If t.DN Is Nothing Then t.DN = Ldap.AdDN(Ldap.NamingContext(Ldap.Connect(t, _user, _password)))
                _target = t
            End If
            Return _target
        End Function

        Friend Function Connection() As LdapConnection
            Return Ldap.Connect(Target(), _user, _password)
        End Function

    End Class

    ''' <summary>The children of an entry: a one-level search, limited to the classes named in
    ''' SchemaFilter (all children when it is empty).</summary>
    Public Class DirectoryEntries
        Implements IEnumerable

        Private ReadOnly _parent As DirectoryEntry

        Friend Sub New(ByVal parent As DirectoryEntry)
            _parent = parent
        End Sub

        Public ReadOnly Property SchemaFilter() As SchemaNameCollection
            Get
                Return _parent.SchemaNames
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim filter As String = "(objectClass=*)"
            If _parent.SchemaNames.Names.Count > 0 Then
                filter = "(|"
                For Each name As String In _parent.SchemaNames.Names
                    filter &= "(objectClass=" & name & ")"
                Next
                filter &= ")"
            End If
            Dim t As LdapTarget = _parent.Target()
            Dim list As New List(Of DirectoryEntry)
            For Each e As LdapEntry In Ldap.Search(_parent.Connection(), t.DN, LdapConnection.SCOPE_ONE, filter, Nothing)
                list.Add(New DirectoryEntry(_parent, e))
            Next
            Return list.GetEnumerator()
        End Function

    End Class

    ''' <summary>Names of schema classes (SchemaFilter).</summary>
    Public Class SchemaNameCollection

        Friend ReadOnly Names As New List(Of String)

        Public Function Add(ByVal value As String) As Integer
            Names.Add(value)
            Return Names.Count - 1
        End Function

        ''' <summary>Adds a copy of the names, so a collection may be added to itself.</summary>
        Public Sub AddRange(ByVal value As SchemaNameCollection)
            Names.AddRange(value.Names.ToArray())
        End Sub

    End Class

End Namespace
