' Stand-in for System.Management.ManagementBaseObject, ManagementObject, ManagementClass, PropertyData
' and PropertyDataCollection: WMI objects of a target computer with typed property values, the system
' properties (__CLASS, __PATH, ...) and method calls (carried out by Provider in Hosts.vb). An object
' stays usable after Dispose, as the real one re-binds by its path.
Imports System.Globalization

Namespace System.Management

    Public Class ManagementBaseObject
        Inherits Component

        Friend ClassDef As CimClass          ' Nothing for method parameters (__PARAMETERS)
        Friend Props As New List(Of PropertyData)
        Friend Genus As Integer = 2          ' 1 = class, 2 = instance
        Friend ServerName As String
        Friend NamespaceName As String

        Friend Sub New()
        End Sub

        ' Method parameters (in or out) with their types; defaults filled in.
        Friend Sub New(params As List(Of CimProp))
            For Each p As CimProp In params
                Props.Add(New PropertyData(p.Name, p.Type, p.IsArray, p.DefaultValue))
            Next
        End Sub

        Friend Overridable Sub EnsureBound()
        End Sub

        Default Public Property Item(propertyName As String) As Object
            Get
                Return GetPropertyValue(propertyName)
            End Get
            Set(value As Object)
                SetPropertyValue(propertyName, value)
            End Set
        End Property

        Public Function GetPropertyValue(propertyName As String) As Object
            If propertyName Is Nothing Then Throw New ArgumentNullException("propertyName")
            EnsureBound()
            If propertyName.StartsWith("__") Then Return SystemProperties(propertyName).Value
            Return FindProperty(propertyName).Value
        End Function

        Public Sub SetPropertyValue(propertyName As String, propertyValue As Object)
            If propertyName Is Nothing Then Throw New ArgumentNullException("propertyName")
            EnsureBound()
            FindProperty(propertyName).Value = propertyValue
        End Sub

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                EnsureBound()
                Return New PropertyDataCollection(Props)
            End Get
        End Property

        Public ReadOnly Property SystemProperties As PropertyDataCollection
            Get
                EnsureBound()
                Dim derivation As String() = If(ClassDef Is Nothing, New String() {}, CType(ClassDef.Derivation.Clone(), String()))
                Dim rel As String = RelativePath()
                Dim list As New List(Of PropertyData)
                list.Add(SystemProperty("__GENUS", CimType.SInt32, Genus))
                list.Add(SystemProperty("__CLASS", CimType.String, ClassName))
                list.Add(SystemProperty("__SUPERCLASS", CimType.String, If(derivation.Length > 0, derivation(0), Nothing)))
                list.Add(SystemProperty("__DYNASTY", CimType.String, If(derivation.Length > 0, derivation(derivation.Length - 1), ClassName)))
                list.Add(SystemProperty("__RELPATH", CimType.String, rel))
                list.Add(SystemProperty("__PROPERTY_COUNT", CimType.SInt32, Props.Count))
                list.Add(New PropertyData("__DERIVATION", CimType.String, True, derivation))
                list.Add(SystemProperty("__SERVER", CimType.String, ServerName))
                list.Add(SystemProperty("__NAMESPACE", CimType.String, NamespaceName))
                list.Add(SystemProperty("__PATH", CimType.String,
                    If(rel Is Nothing OrElse ServerName Is Nothing, Nothing, "\\" & ServerName & "\" & NamespaceName & ":" & rel)))
                Return New PropertyDataCollection(list)
            End Get
        End Property

        Public ReadOnly Property ClassPath As ManagementPath
            Get
                EnsureBound()
                If ServerName Is Nothing Then Return New ManagementPath(ClassName)
                Return New ManagementPath("\\" & ServerName & "\" & NamespaceName & ":" & ClassName)
            End Get
        End Property

        Friend ReadOnly Property ClassName As String
            Get
                Return If(ClassDef Is Nothing, "__PARAMETERS", ClassDef.Name)
            End Get
        End Property

        Friend Function FindProperty(name As String) As PropertyData
            For Each p As PropertyData In Props
                If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Throw New ManagementException(ManagementStatus.NotFound)
        End Function

        ' Class.Key="value",... for an instance; the class name for a class; Nothing for parameters.
        Private Function RelativePath() As String
            If ClassDef Is Nothing Then Return Nothing
            If Genus = 1 Then Return ClassDef.Name
            If ClassDef.Keys.Length = 0 Then Return ClassDef.Name & "=@"
            Dim parts As New List(Of String)
            For Each k As String In ClassDef.Keys
                Dim v As Object = Nothing
                For Each p As PropertyData In Props
                    If String.Equals(p.Name, k, StringComparison.OrdinalIgnoreCase) Then v = p.Value
                Next
                If v Is Nothing Then Return Nothing
                If TypeOf v Is String Then
                    parts.Add(k & "=""" & CStr(v).Replace("\", "\\").Replace("""", "\""") & """")
                Else
                    parts.Add(k & "=" & Convert.ToString(v, CultureInfo.InvariantCulture))
                End If
            Next
            Return ClassDef.Name & "." & String.Join(",", parts.ToArray())
        End Function

        Private Shared Function SystemProperty(name As String, type As CimType, value As Object) As PropertyData
            Return New PropertyData(name, type, False, value)
        End Function
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Private _scope As ManagementScope
        Private _path As ManagementPath
        Private _bound As Boolean

        ' Binds lazily, on the first use: connects the scope and finds the class or instance.
        Public Sub New(scope As ManagementScope, path As ManagementPath, options As ObjectGetOptions)
            _scope = scope
            _path = If(path, New ManagementPath())
        End Sub

        ' An instance (or new instance) of a connected scope, e.g. a query result.
        Friend Sub New(scope As ManagementScope, instance As CimInstance, selected As ICollection(Of String))
            _scope = scope
            Fill(instance.ClassDef, instance, selected)
            _bound = True
            _path = New ManagementPath(CStr(SystemProperties("__PATH").Value))
        End Sub

        Public Property Scope As ManagementScope
            Get
                If _scope Is Nothing Then
                    If _path.Server <> "" OrElse _path.NamespacePath <> "" Then
                        _scope = New ManagementScope(New ManagementPath("\\" & If(_path.Server = "", ".", _path.Server) & "\" &
                            If(_path.NamespacePath = "", "root\cimv2", _path.NamespacePath)), Nothing)
                    Else
                        _scope = New ManagementScope()
                    End If
                End If
                Return _scope
            End Get
            Set(value As ManagementScope)
                _scope = value
                _bound = False
            End Set
        End Property

        Public Property Path As ManagementPath
            Get
                Return _path
            End Get
            Set(value As ManagementPath)
                _path = If(value, New ManagementPath())
                _bound = False
            End Set
        End Property

        Friend Overrides Sub EnsureBound()
            If _bound Then Return
            Dim sc As ManagementScope = Scope
            sc.EnsureConnected()
            Dim cls As CimClass = Schema.Find(sc.NamespaceName, _path.ClassName)
            If cls Is Nothing Then Throw New ManagementException(ManagementStatus.NotFound)
            Dim keys As Dictionary(Of String, String) = _path.Keys()
            If TypeOf Me Is ManagementClass OrElse keys.Count = 0 Then
                Fill(cls, Nothing, Nothing)
                Genus = 1
            Else
                Dim found As CimInstance = Nothing
                For Each inst As CimInstance In Provider.Instances(sc, cls)
                    Dim all As Boolean = True
                    For Each k As KeyValuePair(Of String, String) In keys
                        Dim v As Object = inst.Value(k.Key)
                        If v Is Nothing OrElse Not String.Equals(Convert.ToString(v, CultureInfo.InvariantCulture), k.Value, StringComparison.OrdinalIgnoreCase) Then all = False
                    Next
                    If all Then found = inst : Exit For
                Next
                If found Is Nothing Then Throw New ManagementException(ManagementStatus.NotFound)
                Fill(found.ClassDef, found, Nothing)
                Genus = 2
            End If
            _scope = sc
            _bound = True
        End Sub

        Private Sub Fill(cls As CimClass, instance As CimInstance, selected As ICollection(Of String))
            ClassDef = cls
            Props = New List(Of PropertyData)
            For Each p As CimProp In cls.Props
                If selected IsNot Nothing AndAlso Not selected.Contains(p.Name) Then Continue For
                Dim v As Object = If(instance Is Nothing, Nothing, instance.Value(p.Name))
                If TypeOf v Is Array Then v = CType(v, Array).Clone()
                Props.Add(New PropertyData(p.Name, p.Type, p.IsArray, v))
            Next
            ServerName = _scope.Host.ComputerName
            NamespaceName = _scope.NamespaceName
        End Sub

        ' Nothing is saved on the target: the providers of these classes cannot write.
        Public Function Put() As ManagementPath
            Throw New ManagementException(ManagementStatus.ProviderNotCapable)
        End Function

        Public Function Put(options As PutOptions) As ManagementPath
            Return Put()
        End Function

        Public Sub Delete()
            Throw New ManagementException(ManagementStatus.ProviderNotCapable)
        End Sub

        ' Nothing for a method without in-parameters, as in the real class.
        Public Function GetMethodParameters(methodName As String) As ManagementBaseObject
            EnsureBound()
            Dim m As CimMethod = ClassDef.FindMethod(methodName)
            If m Is Nothing Then Throw New ManagementException(ManagementStatus.NotFound)
            If m.InParams.Count = 0 Then Return Nothing
            Return New ManagementBaseObject(m.InParams)
        End Function

        Public Function InvokeMethod(methodName As String, inParameters As ManagementBaseObject, options As InvokeMethodOptions) As ManagementBaseObject
            EnsureBound()
            Dim m As CimMethod = ClassDef.FindMethod(methodName)
            If m Is Nothing Then Throw New ManagementException(ManagementStatus.NotFound)
            Return Provider.Invoke(Me, m, inParameters)
        End Function

        ' In-parameters in declaration order, followed by the out-parameters, which are written back;
        ' returns ReturnValue.
        Public Function InvokeMethod(methodName As String, args As Object()) As Object
            Dim inParams As ManagementBaseObject = GetMethodParameters(methodName)
            Dim m As CimMethod = ClassDef.FindMethod(methodName)
            If args Is Nothing Then args = New Object() {}
            For i As Integer = 0 To Math.Min(args.Length, m.InParams.Count) - 1
                inParams(m.InParams(i).Name) = args(i)
            Next
            Dim outParams As ManagementBaseObject = InvokeMethod(methodName, inParams, Nothing)
            For j As Integer = 1 To m.OutParams.Count - 1   ' OutParams(0) is ReturnValue
                If m.InParams.Count + j - 1 < args.Length Then args(m.InParams.Count + j - 1) = outParams(m.OutParams(j).Name)
            Next
            Return outParams("ReturnValue")
        End Function

        Friend ReadOnly Property ConnectedScope As ManagementScope
            Get
                EnsureBound()
                Return _scope
            End Get
        End Property
    End Class

    Public Class ManagementClass
        Inherits ManagementObject

        Public Sub New(scope As ManagementScope, path As ManagementPath, options As ObjectGetOptions)
            MyBase.New(scope, path, options)
        End Sub

        Public Function GetInstances(options As EnumerationOptions) As ManagementObjectCollection
            EnsureBound()
            Dim sc As ManagementScope = ConnectedScope
            Return New ManagementObjectCollection(Function() Wql.Execute(sc, "SELECT * FROM " & ClassDef.Name))
        End Function

        Public Function CreateInstance() As ManagementObject
            EnsureBound()
            Return New ManagementObject(ConnectedScope, New CimInstance(ClassDef), Nothing)
        End Function
    End Class

    Public Class PropertyData
        Private ReadOnly _name As String
        Private ReadOnly _type As CimType
        Private ReadOnly _isArray As Boolean
        Private _value As Object

        Friend Sub New(name As String, type As CimType, isArray As Boolean, value As Object)
            _name = name : _type = type : _isArray = isArray
            _value = CimValues.ToCim(value, type, isArray)
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        ' Values are converted to the property's CIM type (e.g. an Int64 given for a UInt32).
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = CimValues.ToCim(value, _type, _isArray)
            End Set
        End Property

        Public ReadOnly Property Type As CimType
            Get
                Return _type
            End Get
        End Property

        Public ReadOnly Property IsArray As Boolean
            Get
                Return _isArray
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Implements ICollection

        Private ReadOnly _items As List(Of PropertyData)

        Friend Sub New(items As List(Of PropertyData))
            _items = items
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                For Each p As PropertyData In _items
                    If String.Equals(p.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ManagementException(ManagementStatus.NotFound)
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return _items.Count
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
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

End Namespace
