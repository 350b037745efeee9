' Wraps the WMI registry provider class in the ROOT\DEFAULT namespace as a .NET component. A
' wrapper holds either a live ManagementObject, bound through a scope and path, or an embedded
' ManagementBaseObject. The isEmbedded flag decides whether path, scope and commit calls reach the
' live object or do nothing. Shared GetInstances overloads enumerate or query the class and return
' a collection whose enumerator wraps each result as a StdRegProv. The shared registry methods
' each build a ManagementClass on StaticScope, fill the named method's in-parameters, invoke it,
' and copy the out-parameters and the numeric ReturnValue back to the caller.
Option Strict Off
Option Explicit On

Imports System
Imports System.Management
Imports System.ComponentModel
Namespace ROOT.DEFAULT
	
	'''<summary>
	''' Represents a WMI instance of a WMI class.
	'''<para>For more information, see "StdRegProv class".</para>
	'''</summary>
    Public Class StdRegProv
        Inherits System.ComponentModel.Component
		
		''' <summary>
		''' Typed view over the wrapped object's double-underscore system properties. Every
		''' successful constructor creates it next to curObj, over the same object, so both always
		''' describe one instance.
		''' </summary>
		Private PrivateSystemProperties As ManagementSystemProperties
		
		'Private property to hold the WMI namespace in which the class resides.
		Private Shared CreatedWmiNamespace As String = "ROOT\DEFAULT"
		
		'Private property to hold the name of WMI class which created this class.
		Private Shared CreatedClassName As String = "StdRegProv"
		
		'Private member variable to hold the ManagementScope which is used by the various methods.
		Private Shared statMgmtScope As ManagementScope = Nothing
		
		''' <summary>
		''' Initialize sets this to True for every new wrapper. Within this class it is only stored
		''' and returned by the AutoCommit property.
		''' </summary>
		Private AutoCommitProp As Boolean
		'The ManagementObject that serves as the basis for this class
        Private PrivateLateBoundObject As System.Management.ManagementObject
		
		'Private member variable to hold the embedded property representing the instance.
		Private embeddedObj As ManagementBaseObject
		
		''' <summary>
		''' The object that reads go through: PrivateLateBoundObject for live wrappers, embeddedObj
		''' for embedded ones. ManagementClassName and LateBoundObject read from it. It stays
		''' Nothing until a constructor has bound an object.
		''' </summary>
		Private curObj As ManagementBaseObject
		
		''' <summary>
		''' Set to True only by the ManagementBaseObject constructor. In that case
		''' PrivateLateBoundObject is never assigned, so Path and Scope return Nothing and their
		''' setters and CommitObject skip their work.
		''' </summary>
		Private isEmbedded As Boolean
		
		''' <summary>
		''' Returns a fixed namespace string instead of reading __NAMESPACE from the wrapped object,
		''' so it stays the same for every instance.
		''' </summary>
		<Browsable(True), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property OriginatingNamespace() As String
            Get
                Return "ROOT\DEFAULT"
            End Get
        End Property
		
		<Browsable(True), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property ManagementClassName() As String
			Get
				' Starts from the fixed class name, so a wrapper with no object yet, or one whose
				' object has no class path, still reports StdRegProv. This is what the class
				' checks compare against while a constructor is running, because curObj is still
				' Nothing then.
				Dim strRet As String = CreatedClassName
				If (Not (curObj) Is Nothing) Then
					If (Not (curObj.ClassPath) Is Nothing) Then
						' __CLASS gives the actual class of the wrapped object, which can be a
						' derived class name. After construction, the Path setter's check compares
						' against this value rather than the fixed name.
						strRet = CStr(curObj("__CLASS"))
						If ((strRet Is Nothing) _
									OrElse (strRet Is String.Empty)) Then
							' An empty or missing __CLASS falls back to the fixed name, so callers
							' never receive Nothing.
							strRet = CreatedClassName
						End If
					End If
				End If
				Return strRet
			End Get
		End Property
		
		'Property to show the commit behavior for the WMI object.  If true, WMI object will be automatically saved after each property modification.(ie. Put() is called after a property value is modified),
		<Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property [AutoCommit]() As Boolean
			Get
				Return AutoCommitProp
			End Get
			Set(ByVal value As Boolean)
				AutoCommitProp = value
			End Set
		End Property
		
		'Property returns the path of the WMI object.
		<Browsable(True)> _
        Public Property Path() As ManagementPath
			Get
				' Embedded objects have no path of their own, so Nothing is returned for them
				' instead of touching the unassigned PrivateLateBoundObject.
				If (isEmbedded = False) Then
					Return PrivateLateBoundObject.Path
				Else
					Return Nothing
				End If
			End Get
			Set(ByVal value As ManagementPath)
				If (isEmbedded = False) Then
					' Scope and options are passed as Nothing. When the new path's ClassName does
					' not match, the check binds a fresh ManagementObject through that path and
					' inspects its __CLASS and __DERIVATION. The old path stays in place if the
					' check throws or fails.
					If (CheckIfProperClass(Nothing, value, Nothing) <> True) Then
						Throw New ArgumentException("Class name does not match.")
					End If
					PrivateLateBoundObject.Path = value
				End If
			End Set
		End Property
		
		<Browsable(True), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Shared Property [StaticScope]() As ManagementScope
			Get
				' Shared by every wrapper in the process. GetInstances and CreateInstance fall
				' back to it when no scope is given. The shared registry methods always pass it to
				' ManagementClass as it stands, even when it is Nothing.
				Return statMgmtScope
			End Get
			Set(ByVal value As ManagementScope)
				statMgmtScope = value
			End Set
		End Property
		
		''' <summary>
		''' With a Nothing path, InitializeObject skips the class check and binds an empty
		''' ManagementObject. A path can be assigned later through the Path property, which is
		''' checked then.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.InitializeObject(Nothing, Nothing, Nothing)
		End Sub
		
		Public Sub New(ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
			MyBase.New()
			Me.InitializeObject(Nothing, path, getOptions)
		End Sub
		
		Public Sub New(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath)
			MyBase.New()
			Me.InitializeObject(mgmtScope, path, Nothing)
		End Sub
		
		Public Sub New(ByVal path As ManagementPath)
			MyBase.New()
			Me.InitializeObject(Nothing, path, Nothing)
		End Sub
		
		Public Sub New(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
			MyBase.New()
			Me.InitializeObject(mgmtScope, path, getOptions)
		End Sub
		
		''' <summary>
		''' Wraps an existing live object, accepting it when its class or any class in its
		''' derivation matches StdRegProv. On a mismatch it throws after Initialize has run but
		''' before any object is stored.
		''' </summary>
		Public Sub New(ByVal theObject As ManagementObject)
			MyBase.New()
            Me.Initialize()
            If CheckIfProperClass(theObject) = True Then
                PrivateLateBoundObject = theObject
                PrivateSystemProperties = New ManagementSystemProperties(PrivateLateBoundObject)
                curObj = PrivateLateBoundObject
            Else
                Throw New ArgumentException("Class name does not match.")
            End If
		End Sub
		
		''' <summary>
		''' Wraps an embedded object, one held as a property value inside another WMI object. Path,
		''' Scope and commit then do nothing because there is no live ManagementObject to act on.
		''' </summary>
		Public Sub New(ByVal theObject As ManagementBaseObject)
			MyBase.New()
            Me.Initialize()
            If CheckIfProperClass(theObject) = True Then
                embeddedObj = theObject
                PrivateSystemProperties = New ManagementSystemProperties(theObject)
                curObj = embeddedObj
                isEmbedded = True
            Else
                Throw New ArgumentException("Class name does not match.")
            End If
		End Sub
		
		<Browsable(True), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property SystemProperties() As ManagementSystemProperties
            Get
                Return PrivateSystemProperties
            End Get
        End Property
		
		<Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property LateBoundObject() As ManagementBaseObject
            Get
                ' Gives access to the raw object, so callers can read properties that this wrapper
                ' does not expose as typed members.
                Return curObj
            End Get
        End Property
		
		<Browsable(True), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property [Scope]() As ManagementScope
            Get
                ' Scope, like Path, passes through to the live object only. Setting it on an
                ' embedded wrapper is silently ignored.
                If (isEmbedded = False) Then
                    Return PrivateLateBoundObject.Scope
                Else
                    Return Nothing
                End If
            End Get
            Set(ByVal value As ManagementScope)
                If (isEmbedded = False) Then
                    PrivateLateBoundObject.Scope = value
                End If
            End Set
        End Property
		
		''' <summary>
		''' First tries a cheap name test on the path. For example, a path whose ClassName is
		''' "stdregprov" matches "StdRegProv", because the comparison ignores case under the
		''' invariant culture. Otherwise it binds the object and defers to the derivation check in
		''' the overload below.
		''' </summary>
		Private Function CheckIfProperClass(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal OptionsParam As ObjectGetOptions) As Boolean
            If ((Not (path) Is Nothing) _
                        AndAlso (String.Compare(path.ClassName, Me.ManagementClassName, True, System.Globalization.CultureInfo.InvariantCulture) = 0)) Then
                Return True
            Else
                ' Reading __CLASS from this new ManagementObject in the overload below makes it
                ' bind to WMI. A bad path or scope therefore surfaces here as a management
                ' exception, not as a False result.
                Return Me.CheckIfProperClass(New ManagementObject(mgmtScope, path, OptionsParam))
            End If
		End Function
		
		''' <summary>
		''' Accepts the object when its __CLASS equals ManagementClassName, or when any entry of
		''' __DERIVATION, its list of ancestor classes, does. Each comparison ignores case under the
		''' invariant culture.
		''' </summary>
		Private Function CheckIfProperClass(ByVal theObj As ManagementBaseObject) As Boolean
			If ((Not (theObj) Is Nothing) _
						AndAlso (String.Compare(CStr(theObj("__CLASS")), Me.ManagementClassName, True, System.Globalization.CultureInfo.InvariantCulture) = 0)) Then
				Return True
			Else
				' Example: an object of a class derived from StdRegProv fails the first test, and
				' the loop finds StdRegProv among its ancestors and returns True. An object with
				' no match in either place reaches False.
				Dim parentClasses As Array = CType(theObj("__DERIVATION"),Array)
				If ((Not (parentClasses) Is Nothing)) Then
					Dim count As Integer = 0
                    count = 0
                    While (count < parentClasses.Length)
                        If (String.Compare(CStr(parentClasses.GetValue(count)), Me.ManagementClassName, True, System.Globalization.CultureInfo.InvariantCulture) = 0) Then
                            Return True
                        End If
                        count = (count + 1)
                    End While
				End If
			End If
			Return False
		End Function
		
		<Browsable(True)> _
        Public Sub CommitObject()
            ' Put writes property changes back to WMI. Embedded wrappers have no live object, so
            ' the call is skipped and no error is raised.
            If (isEmbedded = False) Then
                PrivateLateBoundObject.Put()
            End If
		End Sub
		
		<Browsable(True)> _
        Public Sub CommitObject(ByVal putOptions As PutOptions)
            ' Same as the overload above, but the caller's PutOptions control how Put is
            ' performed.
            If (isEmbedded = False) Then
                PrivateLateBoundObject.Put(putOptions)
            End If
		End Sub
		
		Private Sub Initialize()
			' Resets the two flags that every constructor depends on before it binds anything.
			' This is why every constructor calls Initialize first.
			AutoCommitProp = True
			isEmbedded = False
		End Sub
		
		Private Shared Function ConstructPath() As String
			Dim strPath As String = "ROOT\DEFAULT:StdRegProv"
			Return strPath
		End Function
		
		''' <summary>
		''' Validation runs only when a path is supplied, and it runs before the wrapped object is
		''' created. A mismatch therefore throws ArgumentException and leaves no bound object
		''' behind.
		''' </summary>
		Private Sub InitializeObject(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
			Me.Initialize()
			If ((Not (path) Is Nothing) _
						AndAlso (CheckIfProperClass(mgmtScope, path, getOptions) <> True)) Then
				Throw New ArgumentException("Class name does not match.")
			Else
                ' ManagementObject accepts Nothing for scope, path and options. This lets all the
                ' path-based constructor overloads share this single binding step.
                PrivateLateBoundObject = New ManagementObject(mgmtScope, path, getOptions)
                PrivateSystemProperties = New ManagementSystemProperties(PrivateLateBoundObject)
                curObj = PrivateLateBoundObject
			End If
		End Sub
		
		''' <summary>
		''' The short overloads pass Nothing for the scope, so the three-argument query overload
		''' below chooses StaticScope or a new root\DEFAULT scope.
		''' </summary>
		Public Shared Function GetInstances() As StdRegProvCollection
			Return GetInstances(Nothing, Nothing, Nothing)
		End Function
		
		Public Shared Function GetInstances(ByVal condition As String) As StdRegProvCollection
			Return GetInstances(Nothing, condition, Nothing)
		End Function
		
		Public Shared Function GetInstances(ByVal selectedProperties() As String) As StdRegProvCollection
			Return GetInstances(Nothing, Nothing, selectedProperties)
		End Function
		
		Public Shared Function GetInstances(ByVal condition As String, ByVal selectedProperties() As String) As StdRegProvCollection
			Return GetInstances(Nothing, condition, selectedProperties)
		End Function
		
		''' <summary>
		''' Enumerates every instance of the class without a query. Caller-supplied enumOptions are
		''' used exactly as given, including their EnsureLocatable setting. Only a Nothing argument
		''' is replaced with defaults.
		''' </summary>
		Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal enumOptions As EnumerationOptions) As StdRegProvCollection
			' Scope is chosen in this order: the explicit argument, then StaticScope, then a fresh
			' scope on root\DEFAULT.
			If (mgmtScope Is Nothing) Then
				If (statMgmtScope Is Nothing) Then
					mgmtScope = New ManagementScope()
					mgmtScope.Path.NamespacePath = "root\DEFAULT"
				Else
					mgmtScope = statMgmtScope
				End If
			End If
			Dim pathObj As New ManagementPath()
			pathObj.ClassName = "StdRegProv"
			pathObj.NamespacePath = "root\DEFAULT"
			' The class path carries its own namespace, which matches the fallback scope's
			' namespace.
			Dim clsObject As New ManagementClass(mgmtScope, pathObj, Nothing)
			If (enumOptions Is Nothing) Then
				enumOptions = New EnumerationOptions()
				' EnsureLocatable asks WMI to fill system properties such as __PATH and __RELPATH
				' on returned objects. Without them, wrappers built from the results could not be
				' re-read, committed or deleted by path.
				enumOptions.EnsureLocatable = True
			End If
			' The collection wraps results lazily. Nothing is converted to StdRegProv until it is
			' enumerated or copied.
			Return New StdRegProvCollection(clsObject.GetInstances(enumOptions))
		End Function
		
		Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal condition As String) As StdRegProvCollection
			Return GetInstances(mgmtScope, condition, Nothing)
		End Function
		
		Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal selectedProperties() As String) As StdRegProvCollection
			Return GetInstances(mgmtScope, Nothing, selectedProperties)
		End Function
		
		''' <summary>
		''' Builds a WQL SELECT on the class. condition becomes the WHERE clause and
		''' selectedProperties the column list. A Nothing condition means no filter, and a Nothing
		''' list means all properties.
		''' </summary>
		Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal condition As String, ByVal selectedProperties() As String) As StdRegProvCollection
			If (mgmtScope Is Nothing) Then
				If (statMgmtScope Is Nothing) Then
					mgmtScope = New ManagementScope()
					mgmtScope.Path.NamespacePath = "root\DEFAULT"
				Else
					mgmtScope = statMgmtScope
				End If
			End If
            Dim ObjectSearcher As New ManagementObjectSearcher(mgmtScope, New SelectQuery("StdRegProv", condition, selectedProperties))
            Dim enumOptions As EnumerationOptions = New EnumerationOptions()
			' Unlike the enumeration overload, this one always uses its own options, with
			' EnsureLocatable set. The caller cannot pass options here.
			enumOptions.EnsureLocatable = True
			ObjectSearcher.Options = enumOptions
			Return New StdRegProvCollection(ObjectSearcher.Get)
		End Function
		
		<Browsable(True)> _
        Public Shared Function CreateInstance() As StdRegProv
			Dim mgmtScope As ManagementScope = Nothing
			If (statMgmtScope Is Nothing) Then
				mgmtScope = New ManagementScope()
				mgmtScope.Path.NamespacePath = CreatedWmiNamespace
			Else
				mgmtScope = statMgmtScope
			End If
			Dim mgmtPath As New ManagementPath(CreatedClassName)
			Dim tmpMgmtClass As New ManagementClass(mgmtScope, mgmtPath, Nothing)
			' The spawned instance goes through the ManagementObject constructor, so the class
			' check also runs on it.
			Return New StdRegProv(tmpMgmtClass.CreateInstance)
		End Function
		
		<Browsable(True)> _
        Public Sub Delete()
            ' Deletes the bound instance from its WMI namespace through the live object directly.
            PrivateLateBoundObject.Delete()
		End Sub
		
        ''' <summary>
        ''' Adapts a ManagementObjectCollection to ICollection so that callers receive StdRegProv
        ''' wrappers. Count and IsSynchronized come from the inner collection. Each item access
        ''' builds a fresh wrapper, so two passes over the same results give distinct wrapper
        ''' objects.
        ''' </summary>
        Public Class StdRegProvCollection
            Implements ICollection
            
            Private privColObj As ManagementObjectCollection
            
            Public Sub New(ByVal objCollection As ManagementObjectCollection)
                privColObj = objCollection
            End Sub
            
            Public Overridable ReadOnly Property Count() As Integer Implements ICollection.Count
                Get
                    Return privColObj.Count
                End Get
            End Property
            
            Public Overridable ReadOnly Property IsSynchronized() As Boolean Implements ICollection.IsSynchronized
                Get
                    Return privColObj.IsSynchronized
                End Get
            End Property
            
            Public Overridable ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
                Get
                    ' Returns this wrapper itself as the lock object, not the inner collection's
                    ' SyncRoot. Code that locks on the inner collection does not share this lock.
                    Return Me
                End Get
            End Property
            
            ''' <summary>
            ''' After the raw copy each copied slot is replaced by a StdRegProv wrapper, so the array
            ''' ends up holding wrappers rather than ManagementObject items.
            ''' </summary>
            Public Overridable Sub CopyTo(ByVal array As System.Array, ByVal index As Integer) Implements ICollection.CopyTo
                privColObj.CopyTo(array, index)
                Dim I As Integer
                ' Rewrites exactly the slots the raw copy filled. For example, with index 2 and
                ' three items, slots 2, 3 and 4 are each replaced by a StdRegProv over the object
                ' they held.
                For I = index To index + privColObj.Count - 1
                    array.SetValue(New StdRegProv(CType(array.GetValue(I), ManagementObject)), I)
                Next
            End Sub
            
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements ICollection.GetEnumerator
                ' The inner enumerator is created once per call, so each GetEnumerator call starts
                ' its own independent pass.
                Return New StdRegProvEnumerator(privColObj.GetEnumerator)
            End Function
            
            ''' <summary>
            ''' Enumerator that wraps each item as it is read and leaves movement and reset to the
            ''' inner ManagementObject enumerator.
            ''' </summary>
            Public Class StdRegProvEnumerator
                Implements System.Collections.IEnumerator
                
                Private privObjEnum As ManagementObjectCollection.ManagementObjectEnumerator
                
                Public Sub New(ByVal objEnum As ManagementObjectCollection.ManagementObjectEnumerator)
                    privObjEnum = objEnum
                End Sub
                
                Public Overridable ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
                    Get
                        ' A new wrapper is built on every read of Current. Two reads at the same
                        ' position return different StdRegProv objects over the same
                        ' ManagementObject. The class check runs each time.
                        Return New StdRegProv(CType(privObjEnum.Current, ManagementObject))
                    End Get
                End Property
                
                Public Overridable Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
                    Return privObjEnum.MoveNext
                End Function
                
                Public Overridable Sub Reset() Implements System.Collections.IEnumerator.Reset
                    privObjEnum.Reset()
                End Sub
                
            End Class
            
        End Class
		
		''' <summary>
		''' Hands every conversion to the default converter of the given base type. Only ConvertTo
		''' changes behaviour: values whose property descriptor says they should not be serialized
		''' are shown as empty text, or as NULL_ENUM_VALUE for enum types.
		''' </summary>
		Public Class WMIValueTypeConverter
			Inherits TypeConverter
			
			'Private member to store the converter of the base type
			Dim baseConverter As TypeConverter
			
			Dim baseType As System.Type
			
			Public Sub New(ByVal inBaseType As System.Type)
				MyBase.New()
				' The base converter is looked up once and reused by every override. Any type the
				' base converter does not handle behaves here exactly as it does there.
				baseConverter = TypeDescriptor.GetConverter(inBaseType)
				baseType = inBaseType
			End Sub
			
			Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal srcType As Type) As Boolean
				Return baseConverter.CanConvertFrom(context, srcType)
			End Function
			
			Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
				Return baseConverter.CanConvertTo(context, destinationType)
			End Function
			
			Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
				Return baseConverter.ConvertFrom(context, culture, value)
			End Function
			
			Public Overrides Function CreateInstance(ByVal context As ITypeDescriptorContext, ByVal dictionary As System.Collections.IDictionary) As Object
				Return baseConverter.CreateInstance(context, dictionary)
			End Function
			
			Public Overrides Function GetCreateInstanceSupported(ByVal context As ITypeDescriptorContext) As Boolean
				Return baseConverter.GetCreateInstanceSupported(context)
			End Function
			
			Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributeVar() As Attribute) As PropertyDescriptorCollection
				Return baseConverter.GetProperties(context, value, attributeVar)
			End Function
			
			Public Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
				Return baseConverter.GetPropertiesSupported(context)
			End Function
			
			Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
				Return baseConverter.GetStandardValues(context)
			End Function
			
			Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
				Return baseConverter.GetStandardValuesExclusive(context)
			End Function
			
			Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
				Return baseConverter.GetStandardValuesSupported(context)
			End Function
			
			Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
				' This branch applies only to types whose direct base type is System.Enum, meaning
				' enum types.
				If (baseType.BaseType Is GetType(System.Enum)) Then
					' A value that already has the destination type is returned unchanged, without
					' passing through the base converter.
					If (value.GetType Is destinationType) Then
						Return value
					End If
					' Option Strict is Off, so this comparison is late-bound. VB then treats
					' Nothing as the default of the other operand, which means a zero-valued enum
					' also counts as Nothing here. The descriptor's ShouldSerializeValue decides
					' whether the value is treated as unset.
					If ((value = Nothing) _
								AndAlso (Not (context) Is Nothing) _
								AndAlso (Not (context.PropertyDescriptor.ShouldSerializeValue(context.Instance)))) Then
						' Marker text for an unset enum property. A display shows this string
						' instead of an enum member name.
						Return "NULL_ENUM_VALUE"
					End If
					Return baseConverter.ConvertTo(context, culture, value, destinationType)
				Else
					' Boolean is the only other type given its own branch. The second test always
					' holds for Boolean because Boolean is a structure whose base type is
					' ValueType.
					If ((baseType Is GetType(Boolean)) _
								AndAlso (baseType.BaseType Is GetType(System.ValueType))) Then
						If ((value = Nothing) _
									AndAlso (Not (context) Is Nothing) _
									AndAlso (Not (context.PropertyDescriptor.ShouldSerializeValue(context.Instance)))) Then
							' By the same loose comparison, False also equals Nothing. An unset
							' Boolean whose descriptor declines serialization is shown as empty
							' text instead of False.
							Return ""
						End If
						Return baseConverter.ConvertTo(context, culture, value, destinationType)
					End If
				End If
				' For any other base type, empty text is shown whenever the descriptor declines
				' serialization, whatever value holds. This check does not test value for Nothing.
				If ((Not (context) Is Nothing) _
							AndAlso (Not (context.PropertyDescriptor.ShouldSerializeValue(context.Instance)))) Then
					Return ""
				End If
				' Reached with a Nothing context, or when the value should be serialized.
				Return baseConverter.ConvertTo(context, culture, value, destinationType)
			End Function
		End Class
		
		''' <summary>
		''' ExpandableObjectConverter lets a property grid expand this object into its members. Each
		''' getter looks up one WMI system property by name on every call, with no caching, so the
		''' values follow the wrapped object as it changes.
		''' </summary>
		<TypeConverter(GetType(ExpandableObjectConverter))> _
        Public Class ManagementSystemProperties
			
			Private PrivateLateBoundObject As ManagementBaseObject
			
            Public Sub New(ByVal ManagedObject As ManagementBaseObject)
                PrivateLateBoundObject = ManagedObject
            End Sub
			
			<Browsable(True)> _
            Public ReadOnly Property [GENUS]() As Integer
                Get
                    ' CType unboxes the WMI value. A Nothing value converts to 0 for Integer, not
                    ' to an error.
                    Return CType(PrivateLateBoundObject("__GENUS"),Integer)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [CLASS]() As String
                Get
                    Return CType(PrivateLateBoundObject("__CLASS"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [SUPERCLASS]() As String
                Get
                    Return CType(PrivateLateBoundObject("__SUPERCLASS"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [DYNASTY]() As String
                Get
                    Return CType(PrivateLateBoundObject("__DYNASTY"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [RELPATH]() As String
                Get
                    Return CType(PrivateLateBoundObject("__RELPATH"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [PROPERTY_COUNT]() As Integer
                Get
                    Return CType(PrivateLateBoundObject("__PROPERTY_COUNT"),Integer)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [DERIVATION]() As String()
                Get
                    ' Returns the same ancestor list that the derivation check in
                    ' CheckIfProperClass walks.
                    Return CType(PrivateLateBoundObject("__DERIVATION"),String())
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [SERVER]() As String
                Get
                    Return CType(PrivateLateBoundObject("__SERVER"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [NAMESPACE]() As String
                Get
                    Return CType(PrivateLateBoundObject("__NAMESPACE"),String)
                End Get
            End Property
			
			<Browsable(True)> _
            Public ReadOnly Property [PATH]() As String
                Get
                    ' Full object path, including server and namespace. It is filled when objects
                    ' are fetched with EnsureLocatable.
                    Return CType(PrivateLateBoundObject("__PATH"),String)
                End Get
            End Property
        End Class
		
		''' <summary>
		''' Invoked on the class, not an instance, through StaticScope as it currently stands.
		''' hDefKey names the root key by its numeric handle, sSubKeyName the key under it, and
		''' uRequired the access requested. bGranted receives the provider's answer, and the
		''' function returns the provider's status code.
		''' </summary>
		Public Shared Function CheckAccess(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal uRequired As UInt32, ByRef bGranted As Boolean) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				' A new ManagementClass is built on every call, so nothing is cached between
				' registry calls. A change to StaticScope takes effect on the next call.
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("CheckAccess")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("uRequired") = uRequired
				' InvokeMethod waits for the provider's answer. Failures in WMI itself come back
				' as exceptions, while registry outcomes come back in ReturnValue.
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("CheckAccess", inParams, Nothing)
				' The out value is set before the status is returned. Callers should check the
				' status before trusting bGranted.
				bGranted = System.Convert.ToBoolean(outParams.Properties("bGranted").Value)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				bGranted = 0
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Creates the subkey named by sSubKeyName under the root key given by hDefKey. The result
		''' is only the provider's status code.
		''' </summary>
		Public Shared Function CreateKey(ByVal hDefKey As UInt32, ByVal sSubKeyName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("CreateKey")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("CreateKey", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Same call pattern as CreateKey, asking the provider to remove the named subkey.
		''' </summary>
		Public Shared Function DeleteKey(ByVal hDefKey As UInt32, ByVal sSubKeyName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("DeleteKey")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("DeleteKey", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Removes one named value from a key. sValueName picks the value, and sSubKeyName the key
		''' that holds it.
		''' </summary>
		Public Shared Function DeleteValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("DeleteValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("DeleteValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' sNames receives the subkey names through CType to String(). If the provider returns no
		''' array, sNames becomes Nothing rather than an empty array.
		''' </summary>
		Public Shared Function EnumKey(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByRef sNames() As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("EnumKey")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("EnumKey", inParams, Nothing)
				sNames = CType(outParams.Properties("sNames").Value,String())
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				sNames = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' sNames and Types are returned as parallel arrays: Types(i) holds the numeric type code
		''' of the value named sNames(i). Either array is Nothing when the provider returns none.
		''' </summary>
		Public Shared Function EnumValues(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByRef sNames() As String, ByRef Types() As Integer) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("EnumValues")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("EnumValues", inParams, Nothing)
				sNames = CType(outParams.Properties("sNames").Value,String())
				Types = CType(outParams.Properties("Types").Value,Integer())
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				sNames = Nothing
				Types = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' uValue receives the raw bytes. It becomes Nothing when the provider returns no data, so
		''' callers should check the status first.
		''' </summary>
		Public Shared Function GetBinaryValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByRef uValue() As Byte) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("GetBinaryValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("GetBinaryValue", inParams, Nothing)
				uValue = CType(outParams.Properties("uValue").Value, Byte())
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				uValue = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Convert.ToUInt32 of a missing uValue yields 0. A failed read is therefore
		''' indistinguishable from a stored zero except by the returned status.
		''' </summary>
		Public Shared Function GetDWORDValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByRef uValue As UInt32) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("GetDWORDValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("GetDWORDValue", inParams, Nothing)
				uValue = System.Convert.ToUInt32(outParams.Properties("uValue").Value)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				uValue = 0
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Convert.ToString of a missing sValue gives an empty string, not Nothing. An absent value
		''' therefore looks like an empty one unless the status is checked.
		''' </summary>
		Public Shared Function GetExpandedStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByRef sValue As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("GetExpandedStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("GetExpandedStringValue", inParams, Nothing)
				sValue = System.Convert.ToString(outParams.Properties("sValue").Value)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				sValue = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' sValue receives one string per entry of the multi-string value, or Nothing when the
		''' provider returns no array.
		''' </summary>
		Public Shared Function GetMultiStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByRef sValue() As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("GetMultiStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("GetMultiStringValue", inParams, Nothing)
				sValue = CType(outParams.Properties("sValue").Value,String())
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				sValue = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Same pattern as GetExpandedStringValue: a missing sValue becomes an empty string, so the
		''' returned status is what tells the cases apart.
		''' </summary>
		Public Shared Function GetStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByRef sValue As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("GetStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("GetStringValue", inParams, Nothing)
				sValue = System.Convert.ToString(outParams.Properties("sValue").Value)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				sValue = Nothing
				Return 0
			End If
		End Function
		
		''' <summary>
		''' uValue is sent as given. The provider's status code reports whether the write succeeded.
		''' </summary>
		Public Shared Function SetBinaryValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByVal uValue() As Byte) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("SetBinaryValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				inParams("uValue") = uValue
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("SetBinaryValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Writes uValue as a 32-bit value under the named key and value name.
		''' </summary>
		Public Shared Function SetDWORDValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValueName As String, ByVal uValue As UInt32) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("SetDWORDValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValueName") = sValueName
				inParams("uValue") = uValue
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("SetDWORDValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Parameter order differs from the getters: sValue comes before sValueName. Callers
		''' passing arguments by position must follow this order, or the text and the name are
		''' swapped.
		''' </summary>
		Public Shared Function SetExpandedStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValue As String, ByVal sValueName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("SetExpandedStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValue") = sValue
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("SetExpandedStringValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Same argument order as SetExpandedStringValue, with the string array placed before the
		''' value name.
		''' </summary>
		Public Shared Function SetMultiStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValue() As String, ByVal sValueName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("SetMultiStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValue") = sValue
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("SetMultiStringValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
		''' <summary>
		''' Same argument order as SetExpandedStringValue: the value text before its name. Only the
		''' provider's status code comes back.
		''' </summary>
		Public Shared Function SetStringValue(ByVal hDefKey As UInt32, ByVal sSubKeyName As String, ByVal sValue As String, ByVal sValueName As String) As UInt32
            Dim IsMethodStatic As Boolean = True
			If (IsMethodStatic = True) Then
				Dim mc As ManagementClass
				Dim inParams As ManagementBaseObject = Nothing
				Dim mPath As New ManagementPath(CreatedClassName)
				mc = New ManagementClass(statMgmtScope, mPath, Nothing)
				inParams = mc.GetMethodParameters("SetStringValue")
				inParams("hDefKey") = hDefKey
				inParams("sSubKeyName") = sSubKeyName
				inParams("sValue") = sValue
				inParams("sValueName") = sValueName
				Dim outParams As ManagementBaseObject = mc.InvokeMethod("SetStringValue", inParams, Nothing)
				Return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			Else
				Return 0
			End If
		End Function
		
	End Class
	
End Namespace
