' Stand-in for System.DirectoryServices.DirectorySearcher, SearchResultCollection and SearchResult:
' the members the four programs call, on Novell.Directory.Ldap. Searches are subtree searches
' below the search root. Filters are taken as the Windows client takes them and handed to the
' server in RFC 4515 form: (!a=b) becomes (!(a=b)), ((a=b)) becomes (a=b), (|) becomes a filter
' that matches nothing and (&) one that matches everything. A filter that is still invalid fails
' at FindAll with ArgumentException, as on Windows.

Imports System.Collections.Specialized
Imports Novell.Directory.Ldap

Namespace System.DirectoryServices

    Public Class DirectorySearcher
        Implements IDisposable

        Private Const DefaultFilter As String = "(objectClass=*)"
        Private _root As DirectoryEntry
        Private _filter As String = DefaultFilter
        Private _pageSize As Integer
        Private ReadOnly _propertiesToLoad As New StringCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal searchRoot As DirectoryEntry)
            _root = searchRoot
        End Sub

        ''' <summary>The entry given, or else the current domain's root (LDAP://DC=example,DC=com).</summary>
        Public ReadOnly Property SearchRoot() As DirectoryEntry
            Get
                If _root Is Nothing Then _root = New DirectoryEntry("LDAP://" & Ldap.BaseDN())
                Return _root
            End Get
        End Property

        ''' <summary>An empty filter means (objectClass=*).</summary>
        Public Property Filter() As String
            Get
                Return _filter
            End Get
            Set(ByVal value As String)
                _filter = If(value = "", DefaultFilter, value)
            End Set
        End Property

        ''' <summary>Kept only: every search returns all its results (the server has no size limit).</summary>
        Public Property PageSize() As Integer
            Get
                Return _pageSize
            End Get
            Set(ByVal value As Integer)
                _pageSize = value
            End Set
        End Property

        ''' <summary>The attributes to load; all of them when empty.</summary>
        Public ReadOnly Property PropertiesToLoad() As StringCollection
            Get
                Return _propertiesToLoad
            End Get
        End Property

        Public Function FindAll() As SearchResultCollection
            Dim root As DirectoryEntry = SearchRoot
            Dim t As LdapTarget = root.Target()
            Dim attrs As String() = Nothing
            If _propertiesToLoad.Count > 0 Then
                attrs = New String(_propertiesToLoad.Count - 1) {}
                _propertiesToLoad.CopyTo(attrs, 0)
            End If
            Dim entries As List(Of LdapEntry)
            Try
                entries = Ldap.Search(root.Connection(), t.DN, LdapConnection.SCOPE_SUB, ServerFilter(_filter), attrs)
            Catch ex As LdapLocalException When ex.ResultCode = LdapException.FILTER_ERROR
                Throw Invalid(_filter)
            End Try
            Dim results As New List(Of SearchResult)
            For Each e As LdapEntry In entries
                results.Add(New SearchResult(New ResultPropertyCollection(e, _propertiesToLoad, t.ChildPrefix & Ldap.AdDN(e.DN))))
            Next
            Return New SearchResultCollection(results)
        End Function

        Private Shared Function Invalid(ByVal filter As String) As Exception
            Return New ArgumentException("The " & filter & " search filter is invalid.")
        End Function

        ''' <summary>The filter in RFC 4515 form (see the top of this file).</summary>
        Friend Shared Function ServerFilter(ByVal filter As String) As String
            Dim pos As Integer = 0
            Dim result As String = ParseFilter(filter, pos)
            If pos <> filter.Length Then Throw Invalid(filter)
            Return result
        End Function

        Private Shared Function ParseFilter(ByVal f As String, ByRef pos As Integer) As String
            Expect(f, pos, "("c)
            If pos >= f.Length Then Throw Invalid(f)
            Dim result As String
            Select Case f(pos)
                Case "("c
                    result = ParseFilter(f, pos)
                Case "&"c, "|"c
                    Dim op As Char = f(pos)
                    pos += 1
                    Dim items As String = ""
                    While pos < f.Length AndAlso f(pos) = "("c
                        items &= ParseFilter(f, pos)
                    End While
                    If items <> "" Then
                        result = "(" & op & items & ")"
                    ElseIf op = "&"c Then
                        result = DefaultFilter
                    Else
                        result = "(!" & DefaultFilter & ")"
                    End If
                Case "!"c
                    pos += 1
                    If pos < f.Length AndAlso f(pos) = "("c Then
                        result = "(!" & ParseFilter(f, pos) & ")"
                    Else
                        result = "(!(" & ParseItem(f, pos) & "))"
                    End If
                Case Else
                    result = "(" & ParseItem(f, pos) & ")"
            End Select
            Expect(f, pos, ")"c)
            Return result
        End Function

        ''' <summary>The text of a simple item (a=b, a=*b*, a:rule:=b, ...) up to its ")".</summary>
        Private Shared Function ParseItem(ByVal f As String, ByRef pos As Integer) As String
            Dim start As Integer = pos
            While pos < f.Length AndAlso f(pos) <> ")"c
                If f(pos) = "("c Then Throw Invalid(f)
                pos += 1
            End While
            If pos = start Then Throw Invalid(f)
            Return f.Substring(start, pos - start)
        End Function

        ''' <summary>Bound connections are shared (Ldap.Connect), so there is nothing to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Shared Sub Expect(ByVal f As String, ByRef pos As Integer, ByVal c As Char)
            If pos >= f.Length OrElse f(pos) <> c Then Throw Invalid(f)
            pos += 1
        End Sub

    End Class

    Public Class SearchResultCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly _results As List(Of SearchResult)

        Friend Sub New(ByVal results As List(Of SearchResult))
            _results = results
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return _results.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _results.GetEnumerator()
        End Function

        ''' <summary>The results are read whole at FindAll, so there is nothing to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class SearchResult

        Private ReadOnly _properties As ResultPropertyCollection

        Friend Sub New(ByVal properties As ResultPropertyCollection)
            _properties = properties
        End Sub

        Public ReadOnly Property Properties() As ResultPropertyCollection
            Get
                Return _properties
            End Get
        End Property

    End Class

End Namespace
