' Stand-in for the ADSI LDAP provider behind System.DirectoryServices: the domain setting, path
' parsing, bound connections and DN spelling, on Novell.Directory.Ldap.
' The current domain is named by environment variables (stubs/ldap/env.sh):
'   DS_DOMAIN (example.com), DS_NETBIOS (EXAMPLE), DS_BASE_DN (DC=example,DC=com; derived from
'   DS_DOMAIN when unset), DS_SERVER (127.0.0.1:3899), and optionally DS_BIND_DN/DS_BIND_PASSWORD
'   (the identity of entries made without credentials; anonymous when unset).

Imports Novell.Directory.Ldap

Namespace System.DirectoryServices

    ''' <summary>Where a path leads: server, base DN (Nothing: the server's first naming context)
    ''' and the text children's paths start with.</summary>
    Friend Class LdapTarget
        Public Host As String
        Public Port As Integer
        Public DN As String
        Public ChildPrefix As String
    End Class

    Friend NotInheritable Class Ldap

        Private Sub New()
        End Sub

        Private Shared ReadOnly Pool As New Dictionary(Of String, LdapConnection)

        Friend Shared Function Setting(ByVal name As String) As String
            Dim value As String = Environment.GetEnvironmentVariable(name)
            If value = "" Then Return Nothing
            Return value
        End Function

        ''' <summary>The current domain's DNS name, or Nothing when none is set.</summary>
        Friend Shared Function DomainName() As String
            Return Setting("DS_DOMAIN")
        End Function

        Friend Shared Function BaseDN() As String
            Dim dn As String = Setting("DS_BASE_DN")
            If dn Is Nothing AndAlso DomainName() IsNot Nothing Then
                dn = "DC=" & String.Join(",DC=", DomainName().Split("."c))
            End If
            If dn Is Nothing Then Throw NoDomain()
            Return dn
        End Function

        ''' <summary>True when the text names the current domain: its DNS name, NetBIOS name or
        ''' server (host:port), in any case.</summary>
        Friend Shared Function IsCurrentDomain(ByVal text As String) As Boolean
            For Each known As String In New String() {DomainName(), Setting("DS_NETBIOS"), Setting("DS_SERVER")}
                If known IsNot Nothing AndAlso String.Equals(text, known, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Friend Shared Function NoDomain() As Exception
            Return New System.Runtime.InteropServices.COMException("The specified domain either does not exist or could not be contacted.", &H8007054B)
        End Function

        Private Shared Function BadPath() As Exception
            Return New System.Runtime.InteropServices.COMException("Unknown error (0x80005000)", &H80005000)
        End Function

        ''' <summary>
        ''' "" or "LDAP://": the current domain. "LDAP://&lt;DN&gt;": the DN on the current domain's
        ''' server. "LDAP://&lt;domain&gt;[/DN]": the current domain's server. "LDAP://host[:port][/DN]":
        ''' that server.
        ''' </summary>
        Friend Shared Function Parse(ByVal path As String) As LdapTarget
            Dim server As String = ""
            Dim dn As String = Nothing
            If path <> "" Then
                If Not path.StartsWith("LDAP://", StringComparison.Ordinal) Then Throw BadPath()
                Dim rest As String = path.Substring(7)
                Dim slash As Integer = rest.IndexOf("/"c)
                If slash >= 0 Then
                    server = rest.Substring(0, slash)
                    dn = rest.Substring(slash + 1)
                ElseIf rest.Contains("=") Then
                    dn = rest
                Else
                    server = rest
                End If
            End If

            Dim t As New LdapTarget
            t.DN = If(dn = "", Nothing, dn)
            t.ChildPrefix = If(server = "", "LDAP://", "LDAP://" & server & "/")
            Dim hostPort As String = server
            If server = "" OrElse IsCurrentDomain(server) Then
                hostPort = Setting("DS_SERVER")
                If hostPort Is Nothing Then Throw NoDomain()
                If t.DN Is Nothing Then t.DN = BaseDN()
            End If
            Dim colon As Integer = hostPort.LastIndexOf(":"c)
            t.Host = hostPort
            t.Port = 389
            If colon >= 0 Then
                t.Host = hostPort.Substring(0, colon)
                If Not Integer.TryParse(hostPort.Substring(colon + 1), t.Port) Then Throw BadPath()
            End If
            If t.Host = "" Then Throw BadPath()
            Return t
        End Function

        ''' <summary>A connection to the server, bound as the user (see MapUser) or, with no user,
        ''' as DS_BIND_DN or anonymously. Bound connections are kept and shared; a failed bind throws
        ''' the server's error (e.g. LdapException "Invalid Credentials").</summary>
        Friend Shared Function Connect(ByVal t As LdapTarget, ByVal user As String, ByVal password As String) As LdapConnection
            If user = "" Then
                user = Setting("DS_BIND_DN")
                password = Setting("DS_BIND_PASSWORD")
            End If
            Dim key As String = t.Host & ":" & t.Port & vbNullChar & user & vbNullChar & password
            SyncLock Pool
                Dim conn As LdapConnection = Nothing
                If Pool.TryGetValue(key, conn) AndAlso conn.Connected Then Return conn
                Pool.Remove(key)
                conn = New LdapConnection()
                conn.Connect(t.Host, t.Port)
                Try
                    If user <> "" Then
                        ' Novell binds anonymously when the password is empty; Windows fails the logon.
                        If password = "" Then Throw New LdapException("Invalid Credentials", LdapException.INVALID_CREDENTIALS, Nothing)
                        conn.Bind(3, MapUser(conn, user), password)
                    End If
                Catch
                    conn.Disconnect()
                    Throw
                End Try
                Pool(key) = conn
                Return conn
            End SyncLock
        End Function

        ''' <summary>A DN as given; DOMAIN\name, name@domain or name by the account's
        ''' sAMAccountName or userPrincipalName, looked up anonymously.</summary>
        Private Shared Function MapUser(ByVal conn As LdapConnection, ByVal user As String) As String
            If user.Contains("=") Then Return user
            Dim account As String = user.Substring(user.IndexOf("\"c) + 1)
            Dim filter As String = "(sAMAccountName=" & Escape(account) & ")"
            If account.Contains("@") Then
                filter = "(|(userPrincipalName=" & Escape(account) & ")(sAMAccountName=" & Escape(account.Substring(0, account.IndexOf("@"c))) & "))"
            End If
            For Each e As LdapEntry In Search(conn, NamingContext(conn), LdapConnection.SCOPE_SUB, filter, New String() {"1.1"})
                Return e.DN
            Next
            Throw New LdapException("Invalid Credentials", LdapException.INVALID_CREDENTIALS, Nothing)
        End Function

        Private Shared Function Escape(ByVal value As String) As String
            Return value.Replace("\", "\5c").Replace("*", "\2a").Replace("(", "\28").Replace(")", "\29")
        End Function

        ''' <summary>The server's first naming context, from its root DSE.</summary>
        Friend Shared Function NamingContext(ByVal conn As LdapConnection) As String
            Dim rootDse As LdapEntry = conn.Read("", New String() {"namingContexts"})
            Return rootDse.getAttribute("namingContexts").StringValueArray(0)
        End Function

        Friend Shared Function Search(ByVal conn As LdapConnection, ByVal base As String, ByVal scope As Integer, ByVal filter As String, ByVal attrs As String()) As List(Of LdapEntry)
            Dim cons As New LdapSearchConstraints()
            cons.MaxResults = 0
            Dim results As LdapSearchResults = conn.Search(base, scope, filter, attrs, False, cons)
            Dim list As New List(Of LdapEntry)
            While results.hasMore()
                list.Add(results.next())
            End While
            Return list
        End Function

        ''' <summary>The DN with its attribute types in upper case, as Active Directory spells them:
        ''' cn=Ann Able,cn=Users,dc=example,dc=com gives CN=Ann Able,CN=Users,DC=example,DC=com.</summary>
        Friend Shared Function AdDN(ByVal dn As String) As String
            Dim sb As New System.Text.StringBuilder(dn.Length)
            Dim inType As Boolean = True
            Dim i As Integer = 0
            While i < dn.Length
                Dim c As Char = dn(i)
                If inType Then
                    If c = "="c Then inType = False
                    sb.Append(Char.ToUpperInvariant(c))
                ElseIf c = "\"c AndAlso i + 1 < dn.Length Then
                    sb.Append(c).Append(dn(i + 1))
                    i += 1
                Else
                    If c = ","c OrElse c = "+"c Then inType = True
                    sb.Append(c)
                End If
                i += 1
            End While
            Return sb.ToString()
        End Function

        ''' <summary>The first RDN of a DN, e.g. OU=Sales.</summary>
        Friend Shared Function FirstRdn(ByVal dn As String) As String
            Dim i As Integer = 0
            While i < dn.Length
                If dn(i) = "\"c Then
                    i += 1
                ElseIf dn(i) = ","c Then
                    Return dn.Substring(0, i)
                End If
                i += 1
            End While
            Return dn
        End Function

        ''' <summary>The value of the first RDN, unescaped: OU=Sales gives Sales.</summary>
        Friend Shared Function RdnValue(ByVal dn As String) As String
            Dim rdn As String = FirstRdn(dn)
            Dim value As String = rdn.Substring(rdn.IndexOf("="c) + 1)
            Return System.Text.RegularExpressions.Regex.Replace(value, "\\(.)", "$1")
        End Function

    End Class

End Namespace
