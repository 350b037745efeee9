' Stand-in for System.DirectoryServices.PropertyCollection, PropertyValueCollection,
' ResultPropertyCollection and ResultPropertyValueCollection: the attributes of an entry or search
' result, read from a Novell.Directory.Ldap entry. Keys are case-insensitive; every value is a
' String; a missing attribute gives an empty collection (so (0) throws ArgumentOutOfRangeException).
' distinguishedName (in Active Directory spelling, CN=/OU=/DC=) and name (the RDN value) are added
' when the server does not return them.

Imports System.Collections.Specialized
Imports Novell.Directory.Ldap

Namespace System.DirectoryServices

    ''' <summary>Attribute names in server order, and their values.</summary>
    Friend Class AttributeTable
        Public ReadOnly Names As New List(Of String)
        Public ReadOnly Values As New Dictionary(Of String, List(Of Object))(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The entry's attributes, only those named in wanted when it is not empty.</summary>
        Public Sub New(ByVal entry As LdapEntry, ByVal wanted As StringCollection)
            For Each attr As LdapAttribute In entry.getAttributeSet()
                If Wants(wanted, attr.Name) Then Add(attr.Name, attr.StringValueArray)
            Next
            If Wants(wanted, "distinguishedName") AndAlso Not Values.ContainsKey("distinguishedName") Then
                Add("distinguishedName", New String() {Ldap.AdDN(entry.DN)})
            End If
            If Wants(wanted, "name") AndAlso Not Values.ContainsKey("name") Then
                Add("name", New String() {Ldap.RdnValue(entry.DN)})
            End If
        End Sub

        Private Shared Function Wants(ByVal wanted As StringCollection, ByVal name As String) As Boolean
            If wanted Is Nothing OrElse wanted.Count = 0 Then Return True
            For Each w As String In wanted
                If String.Equals(w, name, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Public Sub Add(ByVal name As String, ByVal values As String())
            Dim list As List(Of Object) = Nothing
            If Not Me.Values.TryGetValue(name, list) Then
                list = New List(Of Object)
                Me.Values.Add(name, list)
                Names.Add(name)
            End If
            list.AddRange(values)
        End Sub

        Public Function ValuesOf(ByVal name As String) As List(Of Object)
            Dim list As List(Of Object) = Nothing
            If Values.TryGetValue(name, list) Then Return list
            Return New List(Of Object)
        End Function
    End Class

    ''' <summary>DirectoryEntry.Properties.</summary>
    Public Class PropertyCollection

        Private ReadOnly _table As AttributeTable

        Friend Sub New(ByVal entry As LdapEntry, ByVal wanted As StringCollection)
            _table = New AttributeTable(entry, wanted)
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyValueCollection
            Get
                Return New PropertyValueCollection(_table.ValuesOf(propertyName))
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _table.Names.Count
            End Get
        End Property

        Public ReadOnly Property PropertyNames() As ICollection
            Get
                Return _table.Names.ToArray()
            End Get
        End Property

    End Class

    ''' <summary>The values of one attribute of a DirectoryEntry.</summary>
    Public Class PropertyValueCollection
        Implements IEnumerable

        Private ReadOnly _values As List(Of Object)

        Friend Sub New(ByVal values As List(Of Object))
            _values = values
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _values(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _values.Count
            End Get
        End Property

        ''' <summary>Nothing, the single value, or an Object() of all values.</summary>
        Public ReadOnly Property Value() As Object
            Get
                If _values.Count = 0 Then Return Nothing
                If _values.Count = 1 Then Return _values(0)
                Return _values.ToArray()
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _values.GetEnumerator()
        End Function

    End Class

    ''' <summary>SearchResult.Properties: the loaded attributes, plus adspath.</summary>
    Public Class ResultPropertyCollection

        Private ReadOnly _table As AttributeTable

        Friend Sub New(ByVal entry As LdapEntry, ByVal wanted As StringCollection, ByVal path As String)
            _table = New AttributeTable(entry, wanted)
            _table.Add("adspath", New String() {path})
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As ResultPropertyValueCollection
            Get
                Return New ResultPropertyValueCollection(_table.ValuesOf(name))
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _table.Names.Count
            End Get
        End Property

        Public ReadOnly Property PropertyNames() As ICollection
            Get
                Return _table.Names.ToArray()
            End Get
        End Property

    End Class

    ''' <summary>The values of one attribute of a SearchResult.</summary>
    Public Class ResultPropertyValueCollection
        Implements IEnumerable

        Private ReadOnly _values As List(Of Object)

        Friend Sub New(ByVal values As List(Of Object))
            _values = values
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _values(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _values.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _values.GetEnumerator()
        End Function

    End Class

End Namespace
