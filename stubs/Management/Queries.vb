' Stand-in for System.Management's queries: ObjectQuery, WqlObjectQuery, SelectQuery,
' ManagementObjectSearcher and ManagementObjectCollection, with a small WQL evaluator
' (SELECT * | props FROM class [WHERE ...] with =, <>, !=, <, >, <=, >=, LIKE, AND, OR and parentheses)
' run over the instances of the target's host file.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ObjectQuery
        Private ReadOnly _query As String

        Public Sub New(query As String)
            _query = query
        End Sub

        Public ReadOnly Property QueryString As String
            Get
                Return _query
            End Get
        End Property
    End Class

    Public Class WqlObjectQuery
        Inherits ObjectQuery

        Public Sub New(query As String)
            MyBase.New(query)
        End Sub
    End Class

    Public Class SelectQuery
        Inherits WqlObjectQuery

        Public Sub New(className As String, condition As String, selectedProperties As String())
            MyBase.New("select " & If(selectedProperties Is Nothing OrElse selectedProperties.Length = 0, "*", String.Join(",", selectedProperties)) &
                       " from " & className & If(String.IsNullOrEmpty(condition), "", " where " & condition))
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Inherits Component

        Public Sub New(scope As ManagementScope, query As ObjectQuery)
            Me.Scope = scope
            Me.Query = query
        End Sub

        Public Property Scope As ManagementScope
        Public Property Query As ObjectQuery
        Public Property Options As EnumerationOptions

        ' Connects here; the query itself runs when the collection is first enumerated or counted.
        Public Function [Get]() As ManagementObjectCollection
            If Scope Is Nothing Then Scope = New ManagementScope()
            Scope.EnsureConnected()
            Dim sc As ManagementScope = Scope
            Dim text As String = If(Query Is Nothing, "", Query.QueryString)
            Return New ManagementObjectCollection(Function() Wql.Execute(sc, text))
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements ICollection, IDisposable

        Private ReadOnly _source As Func(Of List(Of ManagementBaseObject))
        Private _items As List(Of ManagementBaseObject)

        Friend Sub New(source As Func(Of List(Of ManagementBaseObject)))
            _source = source
        End Sub

        Private Function Items() As List(Of ManagementBaseObject)
            If _items Is Nothing Then _items = _source()
            Return _items
        End Function

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return Items().Count
            End Get
        End Property

        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Public Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            CType(Items(), ICollection).CopyTo(array, index)
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(Me)
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ' The objects stay usable after Dispose.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public Class ManagementObjectEnumerator
            Implements IEnumerator, IDisposable

            Private ReadOnly _owner As ManagementObjectCollection
            Private _index As Integer = -1

            Friend Sub New(owner As ManagementObjectCollection)
                _owner = owner
            End Sub

            Public ReadOnly Property Current As ManagementBaseObject
                Get
                    Return _owner.Items()(_index)
                End Get
            End Property

            Private ReadOnly Property CurrentUntyped As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                If _index < _owner.Items().Count Then _index += 1
                Return _index < _owner.Items().Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                _index = -1
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

    ' WQL over the instances of a connected scope. Errors are those WMI gives: Invalid query (syntax,
    ' unknown property) and Invalid class.
    Friend NotInheritable Class Wql
        Private ReadOnly _tokens As New List(Of String)
        Private _pos As Integer

        Private Sub New(text As String)
            Dim m As Match = Regex.Match(If(text, ""),
                "\G\s*(?:('(?:[^'\\]|\\.)*'|""(?:[^""\\]|\\.)*"")|(<>|!=|<=|>=|=|<|>|,|\*|\(|\))|(-?\d+(?:\.\d+)?)|([A-Za-z_][A-Za-z0-9_]*))")
            Dim consumed As Integer = 0
            While m.Success AndAlso m.Length > 0
                _tokens.Add(m.Value.Trim())
                consumed = m.Index + m.Length
                m = m.NextMatch()
            End While
            If (If(text, "")).Substring(consumed).Trim() <> "" Then Throw New ManagementException(ManagementStatus.InvalidQuery)
        End Sub

        Friend Shared Function Execute(scope As ManagementScope, text As String) As List(Of ManagementBaseObject)
            Dim p As New Wql(text)
            p.Expect("SELECT")
            Dim selected As List(Of String) = Nothing
            If p.Peek() = "*" Then
                p.Take()
            Else
                selected = New List(Of String)
                Do
                    selected.Add(p.TakeName())
                Loop While p.Accept(",")
            End If
            p.Expect("FROM")
            Dim cls As CimClass = Schema.Find(scope.NamespaceName, p.TakeName())
            If cls Is Nothing Then Throw New ManagementException(ManagementStatus.InvalidClass)
            Dim condition As Func(Of CimInstance, Boolean) = Nothing
            If p.Accept("WHERE") Then condition = p.ParseOr(cls)
            If p.Peek() IsNot Nothing Then Throw New ManagementException(ManagementStatus.InvalidQuery)

            Dim names As HashSet(Of String) = Nothing
            If selected IsNot Nothing Then
                names = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each s As String In selected
                    If cls.FindProp(s) Is Nothing Then Throw New ManagementException(ManagementStatus.InvalidQuery)
                    names.Add(cls.FindProp(s).Name)
                Next
            End If
            Dim result As New List(Of ManagementBaseObject)
            For Each inst As CimInstance In Provider.Instances(scope, cls)
                If condition Is Nothing OrElse condition(inst) Then result.Add(New ManagementObject(scope, inst, names))
            Next
            Return result
        End Function

        Private Function Peek() As String
            Return If(_pos < _tokens.Count, _tokens(_pos), Nothing)
        End Function

        Private Function Take() As String
            Dim t As String = Peek()
            If t Is Nothing Then Throw New ManagementException(ManagementStatus.InvalidQuery)
            _pos += 1
            Return t
        End Function

        Private Function Accept(word As String) As Boolean
            If String.Equals(Peek(), word, StringComparison.OrdinalIgnoreCase) Then
                _pos += 1
                Return True
            End If
            Return False
        End Function

        Private Sub Expect(word As String)
            If Not Accept(word) Then Throw New ManagementException(ManagementStatus.InvalidQuery)
        End Sub

        Private Function TakeName() As String
            Dim t As String = Take()
            If Not Regex.IsMatch(t, "^[A-Za-z_]\w*$") Then Throw New ManagementException(ManagementStatus.InvalidQuery)
            Return t
        End Function

        Private Function ParseOr(cls As CimClass) As Func(Of CimInstance, Boolean)
            Dim left As Func(Of CimInstance, Boolean) = ParseAnd(cls)
            While Accept("OR")
                Dim a As Func(Of CimInstance, Boolean) = left
                Dim b As Func(Of CimInstance, Boolean) = ParseAnd(cls)
                left = Function(i) a(i) OrElse b(i)
            End While
            Return left
        End Function

        Private Function ParseAnd(cls As CimClass) As Func(Of CimInstance, Boolean)
            Dim left As Func(Of CimInstance, Boolean) = ParseTerm(cls)
            While Accept("AND")
                Dim a As Func(Of CimInstance, Boolean) = left
                Dim b As Func(Of CimInstance, Boolean) = ParseTerm(cls)
                left = Function(i) a(i) AndAlso b(i)
            End While
            Return left
        End Function

        ' property operator literal
        Private Function ParseTerm(cls As CimClass) As Func(Of CimInstance, Boolean)
            If Accept("(") Then
                Dim inner As Func(Of CimInstance, Boolean) = ParseOr(cls)
                Expect(")")
                Return inner
            End If
            Dim prop As CimProp = cls.FindProp(TakeName())
            If prop Is Nothing Then Throw New ManagementException(ManagementStatus.InvalidQuery)
            Dim op As String = Take().ToUpperInvariant()
            If Array.IndexOf(New String() {"=", "<>", "!=", "<", ">", "<=", ">=", "LIKE"}, op) < 0 Then Throw New ManagementException(ManagementStatus.InvalidQuery)
            Dim literal As Object = ParseLiteral(Take())
            If op = "LIKE" AndAlso Not TypeOf literal Is String Then Throw New ManagementException(ManagementStatus.InvalidQuery)
            Dim name As String = prop.Name
            Return Function(i) Compare(i.Value(name), op, literal)
        End Function

        Private Shared Function ParseLiteral(t As String) As Object
            If t.StartsWith("'") OrElse t.StartsWith("""") Then
                Return Regex.Replace(t.Substring(1, t.Length - 2), "\\(.)", "$1")
            End If
            Select Case t.ToUpperInvariant()
                Case "TRUE" : Return True
                Case "FALSE" : Return False
                Case "NULL" : Return DBNull.Value
            End Select
            Dim d As Decimal
            If Decimal.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Throw New ManagementException(ManagementStatus.InvalidQuery)
        End Function

        Private Shared Function Compare(value As Object, op As String, literal As Object) As Boolean
            If TypeOf literal Is DBNull Then
                If op = "=" Then Return value Is Nothing
                If op = "<>" OrElse op = "!=" Then Return value IsNot Nothing
                Return False
            End If
            If value Is Nothing OrElse TypeOf value Is Array Then Return False
            If op = "LIKE" Then Return IsLike(Convert.ToString(value, CultureInfo.InvariantCulture), CStr(literal))
            Dim c As Integer
            If TypeOf value Is String OrElse TypeOf value Is Char Then
                c = String.Compare(value.ToString(), Convert.ToString(literal, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
            ElseIf TypeOf value Is Boolean Then
                Dim b As Boolean
                If TypeOf literal Is Boolean Then
                    b = CBool(literal)
                ElseIf TypeOf literal Is Decimal Then
                    b = CDec(literal) <> 0
                ElseIf Not Boolean.TryParse(CStr(literal), b) Then
                    Return False
                End If
                c = CBool(value).CompareTo(b)
            Else
                Dim d As Decimal
                If Not Decimal.TryParse(Convert.ToString(literal, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return False
                c = Convert.ToDecimal(value, CultureInfo.InvariantCulture).CompareTo(d)
            End If
            Select Case op
                Case "=" : Return c = 0
                Case "<>", "!=" : Return c <> 0
                Case "<" : Return c < 0
                Case ">" : Return c > 0
                Case "<=" : Return c <= 0
                Case Else : Return c >= 0
            End Select
        End Function

        ' WQL LIKE: % any run, _ one character, [abc] / [a-z] / [^abc] a set; case-insensitive.
        Friend Shared Function IsLike(value As String, pattern As String) As Boolean
            Dim re As New StringBuilder("^")
            Dim i As Integer = 0
            While i < pattern.Length
                Dim ch As Char = pattern(i)
                If ch = "%"c Then
                    re.Append(".*")
                ElseIf ch = "_"c Then
                    re.Append(".")
                ElseIf ch = "["c AndAlso pattern.IndexOf("]"c, i + 1) > i + 1 Then
                    Dim close As Integer = pattern.IndexOf("]"c, i + 1)
                    Dim inside As String = pattern.Substring(i + 1, close - i - 1)
                    re.Append("[")
                    If inside.StartsWith("^") Then re.Append("^") : inside = inside.Substring(1)
                    For Each c As Char In inside
                        re.Append(If(c = "-"c, "-", Regex.Escape(c.ToString())))
                    Next
                    re.Append("]")
                    i = close
                Else
                    re.Append(Regex.Escape(ch.ToString()))
                End If
                i += 1
            End While
            re.Append("$")
            Return Regex.IsMatch(value, re.ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
        End Function
    End Class

End Namespace
