' Wraps one Win32_ComputerSystem instance from the ROOT\CIMV2 WMI namespace as a typed component:
' it reads and writes the instance's properties through one late-bound object and calls its WMI
' methods. Wrappers come from four sources: the constructors (bound by path or key, or wrapping an
' existing object), the shared GetInstances overloads, CreateInstance, and the
' ComputerSystemCollection those overloads return, whose enumerator wraps each result when it is
' read. Every property accessor goes through curObj, which points either at the bound
' ManagementObject or at an embedded ManagementBaseObject. Writes go back with Put only for bound
' objects and only while AutoCommit is on; otherwise CommitObject must be called. Nullable values
' get Is...Null companions, which the ShouldSerialize and Reset helpers and WMIValueTypeConverter
' use so designers show blanks instead of the zero defaults the getters return, and two shared
' helpers convert between DateTime and the 25-character DMTF datetime text.
Imports System.ComponentModel
Imports System.Management

Namespace ROOT.CIMV2
	
	' This class is an implementation of the "Win32_ComputerSystem" WMI class.
	' A computer system is a set of one or more computers and operating systems treated 
	' as a single entity. An example of a Win32 computer system is a machine running Windows NT.
	' The Win32_ComputerSystem class represents a computer system in a Windows environment. 
	' The CreationClassName, Name, and NameFormat properties are inherited from CIM_System, but are 
	' overridden in this class to provide enhanced key support.
	Public Class ComputerSystem
		Inherits System.ComponentModel.Component
		
		'Private property to hold the WMI namespace in which the class resides.
		Private Shared CreatedWmiNamespace as String = "ROOT\CIMV2"

		'Private property to hold the name of WMI class which created this class.
		Private Shared CreatedClassName as String = "Win32_ComputerSystem"

		'Private member variable to hold the ManagementSystemProperties which 
		'contains system properties for a ManagementObject.
		Private  PrivateSystemProperties As ManagementSystemProperties

		' Underlying lateBound WMI object.
		private  PrivateLateBoundObject as System.Management.ManagementObject
		
		' Member variable to store the 'automatic commit' behavior for the class.
		Private AutoCommitProp as Boolean                     
		
		' Private variable to hold the embedded property representing the instance.
		Private embeddedObj As ManagementBaseObject

		' The current WMI object used
		Private curObj As ManagementBaseObject

		' Flag indicating if the object is an embedded object.
		Private isEmbedded as Boolean
		
		' Static scope object if needed; default value is nothing.
		Private Shared statMgmtScope as ManagementScope = Nothing
		
		'Constructor to create a ComputerSystem with a default path. The path is 
		'initialized to the default path of the management class.
		Public Sub New()
			' Passing Nothing for all three arguments skips the class check in the main
			' constructor, so the wrapper holds an unbound ManagementObject until a Path is
			' assigned.
			Me.New(CType(Nothing, ManagementScope), CType(Nothing, ManagementPath), CType(Nothing, ObjectGetOptions))
		End Sub
		
		'Constructor which takes the key name property.
		Public Sub New(ByVal keyName As String)
			' ConstructPath turns the key into a full object path that already names the
			' ROOT\CIMV2 namespace, so the scope can stay Nothing here.
			Me.New(CType(Nothing, ManagementScope), New ManagementPath(ConstructPath(keyName)), CType(Nothing, ObjectGetOptions))
		End Sub

		'Constructor which takes the key name property.
		Public Sub New(ByVal mgmtScope As ManagementScope, ByVal keyName As String)
			' Same key-to-path conversion as above, but the path is resolved within the caller's
			' scope, which decides the machine and connection used.
			Me.New(mgmtScope, New ManagementPath(ConstructPath(keyName)), CType(Nothing, ObjectGetOptions))
		End Sub

		'Constructor that takes the path to a WMI object.
        Public Sub New(Byval path As ManagementPath, Byval getOptions As ObjectGetOptions)
            ' Forwards with a Nothing scope; the path check and binding happen in the
            ' three-argument constructor below.
            Me.New(CType(Nothing, ManagementScope), path, getOptions)
        End Sub
        
        'Constructor that takes the path to a WMI object along with desired 
		'management scope.
		Public Sub New(Byval mgmtScope As ManagementScope, Byval path As ManagementPath)
            Me.New(mgmtScope, path, CType(Nothing, ObjectGetOptions))
        End Sub

        'Constructor that takes the path to a WMI object.
		Public Sub New(Byval path As ManagementPath)
			Me.New(CType(Nothing, ManagementScope), path, CType(Nothing, ObjectGetOptions))
		End Sub


		'Constructor that takes the path to a WMI object along with desired 
		'management scope.
		Public Sub New(Byval mgmtScope As ManagementScope, Byval path As ManagementPath, Byval getOptions As ObjectGetOptions)
			MyBase.New()
			' AutoCommit starts on in every constructor, so a new wrapper pushes each property
			' write to WMI with Put until a caller sets AutoCommit to False and batches writes
			' through CommitObject.
			AutoCommitProp = true
			isEmbedded = false
			' The class check runs before curObj is set, so ManagementClassName compares against
			' the fixed Win32_ComputerSystem. A path to a class that is neither that class nor
			' derived from it throws before anything is bound, and a Nothing path skips the check.
			if (Not (path Is Nothing)) AndAlso (CheckIfProperClass(mgmtScope, path, getOptions) <> True) then
				Throw new ArgumentException("Class name does not match.")
			End If

			' This ManagementObject is what Scope, Path, Put, Delete and the method wrappers act
			' on; curObj points at the same object, so property reads and writes reach it too.
			PrivateLateBoundObject = New System.Management.ManagementObject(mgmtScope, path, getOptions)
            PrivateSystemProperties = new ManagementSystemProperties(PrivateLateBoundObject)
			curObj = PrivateLateBoundObject
		End Sub
        

		'Constructor that takes an underlying ManagementObject to represent a 
		'computer system.
		Public Sub New(Byval theObject As ManagementObject)
			MyBase.New()
			AutoCommitProp = true
			isEmbedded = false
			' Accepts an object whose __CLASS is Win32_ComputerSystem or whose __DERIVATION lists
			' it, so subclass instances are wrapped as well; anything else throws
			' ArgumentException.
			if CheckIfProperClass(theObject) = true then
				PrivateLateBoundObject = theObject
				PrivateSystemProperties  = new ManagementSystemProperties(PrivateLateBoundObject)
				curObj = PrivateLateBoundObject
			Else
				Throw new ArgumentException("Class name does not match.")
			End If
		End Sub

		'Constructor that takes a ManagementBaseObject to represent an 
		'embedded computer system.
		Public Sub New(Byval theObject As ManagementBaseObject)
			MyBase.New()
			AutoCommitProp = true
			isEmbedded = false
			' An embedded object sets only embeddedObj and curObj; PrivateLateBoundObject stays
			' Nothing. That is why Scope, Path, every setter's Put and the WMI method wrappers
			' test isEmbedded before touching it.
			if CheckIfProperClass(theObject) = true then
				embeddedObj = theObject
				PrivateSystemProperties = new ManagementSystemProperties(theObject)
				curObj = embeddedObj
				isEmbedded = true
			Else
				Throw new ArgumentException("Class name does not match.")
			End If
		End Sub

		' Property returns the namespace of the WMI class.
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property OriginatingNamespace() As String
			Get
    			    ' Returns fixed text rather than reading __NAMESPACE, so the value does not
    			    ' change when the object is bound through another scope.
    			    return "ROOT\CIMV2"
            End Get
		End Property
		
		' Property returns the class name of the WMI class.
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property ManagementClassName() As String
			Get
 				' Falls back to the built-in class name when there is no object, no class path or
 				' no __CLASS value. During construction, before curObj is set, it therefore
 				' returns Win32_ComputerSystem.
 				Dim strRet As String = CreatedClassName
              If Not (curObj Is Nothing) Then
                  If Not (curObj.ClassPath Is Nothing) Then
                      ' For a bound subclass instance this yields the subclass name, and later
                      ' Path checks compare against that name instead of Win32_ComputerSystem.
                      strRet = CType(curObj("__CLASS"), String)
                      If ((strRet Is Nothing) Or (Object.ReferenceEquals(strRet, String.Empty))  ) Then
                          strRet = CreatedClassName
                      End If
                  End If
              End If
              return strRet
            End Get
		End Property
		
		' Property pointing to an embedded object to get system properties of the
		' ManagementObject.
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property SystemProperties() As ManagementSystemProperties
			Get
  				' Built in each constructor over the same object curObj wraps, so system
  				' properties come from the bound or the embedded object alike.
  				Return PrivateSystemProperties
            End Get
		End Property
		
		' Underlying lateBound WMI object.
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property LateBoundObject() As System.Management.ManagementBaseObject
			Get
    				' Exposes curObj so callers can reach properties this wrapper does not
    				' surface; changes made through it do not trigger the AutoCommit Put.
    				return curObj    
            End Get
		End Property
		
		' ManagementScope of the object.
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Property Scope() As ManagementScope
			Get
				' An embedded object has no scope of its own, so the getter returns Nothing and
				' the setter below ignores the assigned value without an error.
				if (isEmbedded = false) then
  				    return PrivateLateBoundObject.Scope
                else
                    return nothing
                end if
            End Get

			Set
				if (isEmbedded = false) then
				    PrivateLateBoundObject.Scope = value
                end if
			End Set
		End Property
		
		' Property that shows the commit behavior for the WMI object. If true, WMI object will be 
		' automatically saved after each property modification.(i.e. Put() is called after modification of a property).
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Property AutoCommit() As Boolean
			Get
				Return AutoCommitProp
			End Get
			Set
				' Changing this affects only later writes; values already written with AutoCommit
				' off stay pending in curObj until CommitObject runs.
				AutoCommitProp = Value
			End Set
		End Property
		
		' Property for the ManagementPath of the WMI object.
		<browsable(true)> _
		Public Property Path() As ManagementPath
			Get
				' As with Scope, an embedded wrapper reports no path and ignores assignments.
				if (isEmbedded = false) then
  				    return PrivateLateBoundObject.Path
                else
                    return nothing
                end if
            End Get
			Set
				if (isEmbedded = false) then
					' With scope and options left Nothing, a path whose class name differs makes
					' the check build and read a ManagementObject. A path to another class throws
					' before the bound object is repointed.
					if CheckIfProperClass(Nothing, Value, Nothing) <> True then
						Throw new ArgumentException("Class name does not match.")
		    		End If
				    PrivateLateBoundObject.Path = value
                end if
			End Set
		End Property
		
		' Public static scope property which is used by the various methods.
		' The 'static' scope is used by the object if no scope is explicitly 
		' assigned through the Scope property.
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Shared Property StaticScope() As ManagementScope
			Get
        		    	return statMgmtScope
		    	End Get
			Set
        		    	' Shared by every ComputerSystem. Only GetInstances and CreateInstance
        		    	' read it, and only when they get no scope argument; the constructors pass
        		    	' their own scope argument straight through and never consult it.
        		    	statMgmtScope = Value
		    	End Set
		End Property
		
		''' <summary>
		''' The typed getter below returns Disabled (0) when WMI has no value, so this companion is
		''' the only way to tell a missing value from a real 0. ShouldSerializeAdminPasswordStatus
		''' depends on it.
		''' </summary>
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsAdminPasswordStatusNull() As Boolean
			Get
        			If curObj("AdminPasswordStatus") Is Nothing Then
					Return True
				Else
					Return False
				End If
                End Get
		End Property

		' Property identifies the system-wide hardware security settings for the 
		' administrator password. The values are 0 = Disabled, 1 = Enabled, 
		' 2 = Not Implemented and 3 = Unknown.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The AdminPasswordStatus property identifies the system-wide hardware security settings for Administrator Password Status.")> _
		Public ReadOnly Property AdminPasswordStatus() As AdminPasswordStatusValues
			Get
				' A missing value maps to 0; a present one goes through Convert.ToInt32 so the
				' integer WMI returns can be cast to the enum without checking that it is a
				' defined member.
				If curObj("AdminPasswordStatus") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), AdminPasswordStatusValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("AdminPasswordStatus")), AdminPasswordStatusValues)
				End If
			End Get
		End Property
		
		''' <summary>
		''' Needed because the getter below reports a missing value as False, the same as a stored
		''' FALSE.
		''' </summary>
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(false)> _
		Public ReadOnly Property IsAutomaticResetBootOptionNull() As Boolean
			Get
                		If curObj("AutomaticResetBootOption") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property determines whether the automatic reset boot option is enabled or 
		' disabled. If TRUE, then the automatic reset is enabled.
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The AutomaticResetBootOption property determines whether the automatic reset boot option is enabled, i.e. whether the machine will try to reboot after a system failure." & Chr(10) & "Values: TRUE or FALSE. If TRUE, the automatic reset boot option is enabled.")> _
		Public Property AutomaticResetBootOption() As Boolean
			Get
	               		If curObj("AutomaticResetBootOption") Is Nothing Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("AutomaticResetBootOption"), Boolean)
				End If
			End Get
			Set
				' The value goes into curObj first, then Put sends the whole instance back. That
				' happens only for a bound wrapper with AutoCommit on: an embedded copy changes
				' only in memory, and a bound one with AutoCommit off waits for CommitObject. If
				' Put throws, curObj already holds the new value.
				curObj("AutomaticResetBootOption") = CType(value, Boolean)
	               		if (isEmbedded = false) then
					if (AutoCommitProp = true) then
  				    		PrivateLateBoundObject.Put()
                    			end if
				end if
			End Set
		End Property

		<Browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsAutomaticResetCapabilityNull() As Boolean
			Get
                		If curObj("AutomaticResetCapability") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Determines whether the auto reboot feature is available with this machine.
		' If TRUE, then the automatic reset is enabled.
		<Browsable(true)> _
		<Description("The AutomaticResetCapability property determines whether the auto reboot feature is available with this machine. This capability is available on Windows NT but not on Windows 95." & Chr(10) & "Values: TRUE or FALSE. If TRUE, the automatic reset is enabled.")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property AutomaticResetCapability() As Boolean
			Get
    		  	   	' Missing and FALSE both read as False here; IsAutomaticResetCapabilityNull
    		  	   	' separates them.
    		  	   	If curObj("AutomaticResetCapability") Is Nothing Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("AutomaticResetCapability"), Boolean)
				End If
			End Get
		End Property

		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(false)> _
		Public ReadOnly Property IsBootOptionOnLimitNull() As Boolean
			Get
                		If curObj("BootOptionOnLimit") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Reset Limit Boot Option. Action to be taken with autoreset when Reset Limit is reached.
		' The values are 0 = Reserved, 1 = Operating System, 2 = System Utilities, 3 = Do Not Reboot and NULL = Unknown
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("Boot Option on Limit. Identifies the system action to be taken when the Reset Limit is reached.")> _
		Public ReadOnly Property BootOptionOnLimit() As BootOptionOnLimitValues
			Get
				' A missing value returns 0, which this enum names Reserved, so only
				' IsBootOptionOnLimitNull shows whether WMI reported anything.
				If curObj("BootOptionOnLimit") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), BootOptionOnLimitValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("BootOptionOnLimit")), BootOptionOnLimitValues)
				End If
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsBootOptionOnWatchDogNull() As Boolean
			Get
				If curObj("BootOptionOnWatchDog") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the action to be taken at the time the reboot will occur.
		' The values are 0 = Reserved, 1 = Operating System, 2 = System Utilities, 3 = Do Not Reboot and NULL = Unknown
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The BootOptionOnWatchDog Property indicates the type of re-boot action to be taken after the time on the watchdog timer has elapsed.")> _
		Public ReadOnly Property BootOptionOnWatchDog() As BootOptionOnWatchDogValues
			Get
				' Shares the numbering and the missing-means-0 rule of BootOptionOnLimit, so a
				' missing value also surfaces as Reserved.
				If curObj("BootOptionOnWatchDog") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), BootOptionOnWatchDogValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("BootOptionOnWatchDog")), BootOptionOnWatchDogValues)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsBootROMSupportedNull() As Boolean
			Get
                		If curObj("BootROMSupported") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property

		' Property determines whether the computer system can support a boot ROM.
		' If TRUE, then a boot ROM is supported.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The BootROMSupported property determines whether a boot ROM is supported." & Chr(10) & "Values are TRUE or FALSE. If BootROMSupported equals TRUE, then a boot ROM is supported.")> _
		Public ReadOnly Property BootROMSupported() As Boolean
			Get
		            	If curObj("BootROMSupported") Is Nothing Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("BootROMSupported"), Boolean)
				End If
			End Get
		End Property
		
		' Property specifies how the system was started, in this case, in safe 
		' mode.
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The BootupState property specifies how the system was started. Fail-safe boot (also called SafeBoot) bypasses the user's startup files. " & Chr(10) & "Constraints: Must have a value.")> _
		Public ReadOnly Property BootupState() As String
			Get
    			    ' String properties have no Is...Null companion: converting a missing value
    			    ' gives Nothing, so callers must handle Nothing themselves.
    			    return CType(curObj("BootupState"), String)
            End Get
		End Property
		
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The Caption property is a short textual description (one-line string) of the object.")> _
		<Browsable(true)> _
		Public ReadOnly Property Caption() As String
			Get
    			    return CType(curObj("Caption"), String)
            End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsChassisBootupStateNull() As Boolean
			Get
                		If curObj("ChassisBootupState") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the state of the enclosure when the system was last powered up. Values - 
		' 1 - Other, 2 - Unknown, 3 - Safe, 4 - Warning, 5 - Critical, 6 - Non-recoverable
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The ChassisBootupState property indicates the enclosure's bootup state.")> _
		Public ReadOnly Property ChassisBootupState() As ChassisBootupStateValues
			Get
    				' ChassisBootupStateValues has no real state at 0, so a missing value comes
    				' back as INVALID_ENUM_VALUE.
    				If curObj("ChassisBootupState") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), ChassisBootupStateValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("ChassisBootupState")), ChassisBootupStateValues)
				End If
			End Get
		End Property
		
		<Browsable(true)> _
		<Description("The CreationClassName property indicates the name of the class or the subclass used in the creation of an instance. When used with the other key properties of this class, this property allows all instances of this class and its subclasses to be uniquely identified.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property CreationClassName() As String
			Get
    			    return CType(curObj("CreationClassName"), String)
            End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsCurrentTimeZoneNull() As Boolean
			Get
                		If curObj("CurrentTimeZone") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property specifies the current time zone in minutes from Coordinated 
		' Universal Time (UTC).
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The CurrentTimeZone property  indicates the amount of time the unitary computer system is offset from Coordinated Universal Time.")> _
		Public Property CurrentTimeZone() As Int16
			Get
    			    if (curObj("CurrentTimeZone") Is Nothing) Then
					Return System.Convert.ToInt16(0)
				Else
					Return CType(curObj("CurrentTimeZone"), Int16)
				End If
			End Get
			Set
				' Minutes are stored as Int16. On a bound wrapper with AutoCommit on, assigning a
				' value such as -300 triggers a Put of the whole instance, not just this property.
				curObj("CurrentTimeZone") = CType(value, Int16)
				if (isEmbedded = false) then
				    if (AutoCommitProp = true) then
						PrivateLateBoundObject.Put()
					end if
				end if
			End Set
		End Property
			
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(false)> _
		Public ReadOnly Property IsDaylightInEffectNull() As Boolean
			Get
                		If curObj("DaylightInEffect") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property determines whether daylight saving time is in effect. If 
		' TRUE, then daylight saving time is in effect.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The DaylightInEffect property specifies if the daylight savings is in effect. " & Chr(10) & "Values: TRUE or FALSE.  If TRUE, daylight savings is presently being observed.  In most cases this means that the current time is one hour earlier than the standard time.")> _
		Public ReadOnly Property DaylightInEffect() As Boolean
			Get
    			    if (curObj("DaylightInEffect") Is Nothing) Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("DaylightInEffect"), Boolean)
				End If
			End Get
		End Property
		
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The Description property provides a textual description of the object. ")> _
		<Browsable(true)> _
		Public ReadOnly Property Description() As String
			Get
    			    return CType(curObj("Description"), String)
            End Get
		End Property
		
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The Domain property indicates the name of the domain to which the computer belongs.")> _
		Public ReadOnly Property Domain() As String
			Get
    			    return CType(curObj("Domain"), String)
            End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsDomainRoleNull() As Boolean
			Get
                		If curObj("DomainRole") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the role this computer is assigned within the 
		' defined domain-workgroup.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<browsable(true)> _
		<Description("The DomainRole property indicates the role this computer plays within its assigned domain-workgroup. The domain-workgroup is a collection of computers on the same network.  For example, the DomainRole property may show this computer is a ""Member Workstation"" (value of [1]).")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		Public ReadOnly Property DomainRole() As DomainRoleValues
			Get
    			    ' A missing role returns 0, Standalone_Workstation, which is itself a real
    			    ' role; only IsDomainRoleNull distinguishes the two.
    			    if (curObj("DomainRole") Is Nothing) Then
					Return CType(System.Convert.ToInt32(0), DomainRoleValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("DomainRole")), DomainRoleValues)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsEnableDaylightSavingsTimeNull() As Boolean
			Get
                		If curObj("EnableDaylightSavingsTime") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		
		' If FALSE, daylight savings configuration is not observed. The system is 
		' assumed to always observe the standard time. If NULL, the system does 
		' not know.  This does not affect what is reported as DaylightInEffect - the system 
		' could report DST is in effect, when it is not in effect for localization support. 
		' If not NULL and TRUE, the system is enabled to stay synchronized with DST, as 
		' defined in the localized information.
		<Description("The EnableDaylightSavingsTime property indicates whether Daylight Savings Time is recognized on this machine.  FALSE - time does not move an hour ahead or behind in the year.  NULL - the status of DST is unknown on this system")> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
        <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Property EnableDaylightSavingsTime() As Boolean
			Get
    			    ' NULL has its own meaning for this property, yet the getter returns False for
    			    ' it. Use IsEnableDaylightSavingsTimeNull to detect it, and
    			    ' ResetEnableDaylightSavingsTime to write NULL back.
    			    if (curObj("EnableDaylightSavingsTime") Is Nothing) Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("EnableDaylightSavingsTime"), Boolean)
				End If
			End Get
			Set
				curObj("EnableDaylightSavingsTime") = CType(value, Boolean)
				if (isEmbedded = false) then
				    if (AutoCommitProp = true) then
						PrivateLateBoundObject.Put()
					end if
				end if
			End Set
		End Property
			
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<browsable(false)> _
		Public ReadOnly Property IsFrontPanelResetStatusNull() As Boolean
			Get
                		If curObj("FrontPanelResetStatus") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property identifies hardware security settings for the reset button on the 
		' machine. The values are 0 = Disabled, 1 = Enabled, 2 = Not Implemented
		' and 3 = Unknown.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The FrontPanelResetStatus property identifies the hardware security settings for the reset button on the machine.")> _
		Public ReadOnly Property FrontPanelResetStatus() As FrontPanelResetStatusValues
			Get
    			    ' Shares the 0 to 3 numbering of the other hardware security status
    			    ' properties, and a missing value again reads as Disabled.
    			    if (curObj("FrontPanelResetStatus") Is Nothing) Then
					Return CType(System.Convert.ToInt32(0), FrontPanelResetStatusValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("FrontPanelResetStatus")), FrontPanelResetStatusValues)
				End If
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsInfraredSupportedNull() As Boolean
			Get
             			If curObj("InfraredSupported") Is Nothing Then
					Return True
				Else
					Return False
				End If
        		End Get
		End Property
		
		' Property determines whether IR port exists on a system.  If TRUE, then IR port exists
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The InfraredSupported property determines whether an infrared (IR) port exists on the computer system." & Chr(10) & "Values are TRUE or FALSE. If InfraredSupported equals TRUE, then an IR port exists.")> _
		Public ReadOnly Property InfraredSupported() As Boolean
			Get
    			    if (curObj("InfraredSupported") Is Nothing) Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("InfraredSupported"), Boolean)
				End If
			End Get
		End Property

		<Description("This object contains the data needed to find either the initial load device (its key) or the boot service to request the operating system to start up. In addition, the load parameters (ie, a pathname and parameters) may also be specified.")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property InitialLoadInfo() As String()
			Get
    			    ' Array properties are cast directly: a missing value returns Nothing and no
    			    ' element conversion is done, unlike PowerManagementCapabilities.
    			    Return CType(curObj("InitialLoadInfo"), String())
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsInstallDateNull() As Boolean
			Get
                		If curObj("InstallDate") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		<Browsable(true)> _
		<Description("The InstallDate property is datetime value indicating when the object was installed. A lack of a value does not indicate that the object is not installed.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		Public ReadOnly Property InstallDate() As DateTime
			Get
        			' A missing date returns DateTime.MinValue. A present one must be a
        			' 25-character DMTF string, or ToDateTime throws ArgumentOutOfRangeException
        			' out of this getter.
        			If (curObj("InstallDate") Is Nothing) Then
					Return DateTime.MinValue
				Else
					Return ToDateTime(CType(curObj("InstallDate"), String))
				End If
        		End Get         
        End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsKeyboardPasswordStatusNull() As Boolean
			Get
        			    If curObj("KeyboardPasswordStatus") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property identifies the system wide hardware security settings for 
		' keyboard password status. The values are 0 = Disabled, 1 = Enabled, 
		' 2 = Not Implemented and 3 = Unknown.
		<Browsable(true)> _
		<Description("The KeyboardPasswordStatus property identifies the system-wide hardware security settings for Keyboard Password Status.")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property KeyboardPasswordStatus() As KeyboardPasswordStatusValues
			Get
    			    ' Same missing-as-Disabled rule as AdminPasswordStatus; check
    			    ' IsKeyboardPasswordStatusNull before trusting a Disabled result.
    			    If curObj("KeyboardPasswordStatus") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), KeyboardPasswordStatusValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("KeyboardPasswordStatus")), KeyboardPasswordStatusValues)
				End If
			End Get
		End Property

		
		<Description("This object contains the data identifying either the initial load device (its key) or the boot service that requested the last operating system load. In addition, the load parameters (ie, a pathname and parameters) may also be specified.")> _
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property LastLoadInfo() As String
			Get
    			    return CType(curObj("LastLoadInfo"), String)
            End Get
		End Property

		<Description("The Manufacturer property indicates the name of the computer manufacturer." & Chr(10) & "Example: Acme")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property Manufacturer() As String
			Get
    			    return CType(curObj("Manufacturer"), String)
            End Get
		End Property

		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The Model property indicates the product name of the computer given by the manufacturer.")> _
		<Browsable(true)> _
		Public ReadOnly Property Model() As String
			Get
    			    return CType(curObj("Model"), String)
            End Get
		End Property
		
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The Name property defines the label by which the object is known. When subclassed, the Name property can be overridden to be a Key property.")> _
		Public ReadOnly Property Name() As String
			Get
    			    ' Name is the key property ConstructPath writes into the object path, so it
    			    ' matches the keyName given to the string-taking constructors.
    			    return CType(curObj("Name"), String)
            End Get
		End Property
		
		<Description("The CIM_ComputerSystem object and its derivatives are Top Level Objects of CIM. They provide the scope for numerous components. Having unique CIM_System keys is required. A heuristic is defined to create the CIM_ComputerSystem name to attempt to always generate the same name, independent of discovery protocol. This prevents inventory and management problems where the same asset or entity is discovered multiple times, but can not be resolved to a single object. Use of the heuristic is optional, but recommended. " & Chr(10) & Chr(10) & " The NameFormat property identifies how the computer system name is generated, using a heuristic. The heuristic is outlined, in detail, in the CIM V2 Common Model specification. It assumes that the documented rules are traversed in order, to determine and assign a name. The NameFormat values list defines the precedence order for assigning the computer system name. Several rules do map to the same Value. " & Chr(10) & Chr(10) & " Note that the CIM_ComputerSystem Name calculated using the heuristic is the system's key value. Other names can be assigned and used for the CIM_ComputerSystem that better suit the business, using Aliases.")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property NameFormat() As String
			Get
  			    return CType(curObj("NameFormat"), String)
            End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsNetworkServerModeEnabledNull() As Boolean
			Get
                		If curObj("NetworkServerModeEnabled") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property determines whether Network Server Mode is enabled.
		' Values: TRUE or FALSE.  If TRUE, Network Server Mode is enabled.
		<Description("The NetworkServerModeEnabled property determines whether Network Server Mode is enabled." & Chr(10) & "Values: TRUE or FALSE.  If TRUE, Network Server Mode is enabled.")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public ReadOnly Property NetworkServerModeEnabled() As Boolean
			Get
    			    if (curObj("NetworkServerModeEnabled") Is Nothing) Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("NetworkServerModeEnabled"), Boolean)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsNumberOfProcessorsNull() As Boolean
			Get
                		If curObj("NumberOfProcessors") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
	
		' Property indicates the number of processors online that are available 
		' to the computer system.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The NumberOfProcessors property indicates the number of processors currently available on the system. This is the number of processors whose status is ""enabled"" - versus simply the number of processors for the computer system. The former can be determined by enumerating the number of processor instances associated with the computer system object, using the Win32_ComputerSystemProcessor association.")> _
		Public ReadOnly Property NumberOfProcessors() As UInt32
			Get
    			    if (curObj("NumberOfProcessors") Is Nothing) then
					Return System.Convert.ToUInt32(0)
				Else
					Return CType(curObj("NumberOfProcessors"), UInt32)
				End If
			End Get
		End Property
		
		<Browsable(true)> _
		<Description("The OEMLogoBitmap array holds the data for a bitmap created by the OEM.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property OEMLogoBitmap() As Byte()
			Get
    			    ' Returns the stored bytes as they are; no image decoding happens here.
    			    Return CType(curObj("OEMLogoBitmap"), Byte())
			End Get
		End Property

		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<Description("This structure contains free form strings defined by the OEM. Examples of this are: Part Numbers for Reference Documents for the system, contact information for the manufacturer, etc.")> _
		Public ReadOnly Property OEMStringArray() As String()
			Get
    			    Return CType(curObj("OEMStringArray"), String())
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPartOfDomainNull() As Boolean
			Get
        			If curObj("PartOfDomain") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates if the machine is part of a domain or a workgroup.
		' If TRUE, the machine is part of a domain. If FALSE, the machine is part of a 
		' workgroup and if NULL, the machine is not part of a network.
		<Description("The PartOfDomain property indicates whether the computer is part of a domain or workgroup.  If TRUE, the computer is part of a domain.  If FALSE, the computer is part of a workgroup.  If NULL, the computer is not part of a network group, or is unknown.")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		Public ReadOnly Property PartOfDomain() As Boolean
			Get
    			    ' A missing value returns False, which reads like workgroup membership even
    			    ' though the description gives NULL its own meaning; check IsPartOfDomainNull
    			    ' first.
    			    if (curObj("PartOfDomain") Is Nothing) Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("PartOfDomain"), Boolean)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPauseAfterResetNull() As Boolean
			Get
                		If curObj("PauseAfterReset") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' The PauseAfterReset property indicates if the machine will pause before 
		' rebooting. The pause is done to give an administrator the chance to 
		' intervene before the reboot. The integer value in this property indicates 
		' the amount of milliseconds that the machine will pause on reboot. Setting 
		' the value to 0 (zero) means that the machine will not pause, if this 
		' property is specified, the Win32 Reset class is being used to reboot the 
		' system, and the Win32 Reset class will perform a pause. The Win32 Reset 
		' class may be used to implement the pause. If the reboot is not issued with 
		' the Win32 Reset Class, then the value in this property can be ignored.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The PauseAfterReset property identifies the time delay before the reboot is initiated.  It is used after a system power cycle, system reset (local or remote), and automatic system reset.  A value of -1 indicates that the pause value is unknown")> _
		<Browsable(true)> _
		Public ReadOnly Property PauseAfterReset() As Long
			Get
    			    ' Returned as Long. A missing value gives 0, while a reported -1 passes
    			    ' through unchanged, so the two cases stay distinct.
    			    if (curObj("PauseAfterReset") Is Nothing) Then
					Return System.Convert.ToInt64(0)
				Else
					Return CType(curObj("PauseAfterReset"), Long)
				End If
			End Get
		End Property
			
		<Description("Indicates the specific power-related capabilities of a computer system and its associated running operating system. The values, 0=""Unknown"", 1=""Not Supported"", and 2=""Disabled"" are self-explanatory. The value, 3=""Enabled"" indicates that the power management features are currently enabled but the exact feature set is unknown or the information is unavailable. ""Power Saving Modes Entered Automatically"" (4) describes that a system can change its power state based on usage or other criteria. ""Power State Settable"" (5) indicates that the SetPowerState method is supported. ""Power Cycling Supported"" (6) indicates that the SetPowerState method can be invoked with the PowerState parameter set to 5 (""Power Cycle""). ""Timed Power On Supported"" (7) indicates that the SetPowerState method can be invoked with the PowerState parameter set to 5 (""Power Cycle"") and the Time parameter set to a specific date and time, or interval, for power-on.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public ReadOnly Property PowerManagementCapabilities() As PowerManagementCapabilitiesValues()
			Get
    			    ' Read as a generic Array so each element, whatever numeric type WMI stores,
    			    ' can go through Convert.ToInt32 before becoming an enum. A missing property
    			    ' returns Nothing, not an empty array.
    			    Dim arrObjs As Array = CType(curObj("PowerManagementCapabilities"), Array)
    			    If arrObjs Is Nothing Then
    			        Return Nothing
    			    End If
    			    Dim counter As Integer
        			' VB array bounds are inclusive, so the upper bound is Length - 1: a WMI array
        			' of 3 elements gives indices 0 to 2, and an empty one gives bound -1 and a
        			' zero-length result.
        			Dim arrEnums(arrObjs.Length - 1) as PowerManagementCapabilitiesValues
        			counter = 0
        			counter = 0
        			Do While counter < arrObjs.Length
        				' The enum cast does not validate, so an element such as 9 is kept as its
        				' number.
        				arrEnums(counter) = CType(System.Convert.ToInt32(arrObjs.GetValue(counter)), PowerManagementCapabilitiesValues)
        				counter = counter + 1
        			Loop
    			    Return arrEnums
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPowerManagementSupportedNull() As Boolean
			Get
                		If curObj("PowerManagementSupported") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates whether a power management controller exists on the 
		' system.  If TRUE, then a power management controller exists.
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("Boolean indicating that the ComputerSystem, with its running OperatingSystem, supports power management. This boolean does not indicate that power management features are currently enabled, or if enabled, what features are supported. Refer to the PowerManagementCapabilities array for this information. If this boolean is false, the integer value 1 for the string, ""Not Supported"", should be the only entry in the PowerManagementCapabilities array.")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property PowerManagementSupported() As Boolean
			Get
    			    If curObj("PowerManagementSupported") Is Nothing Then
					Return System.Convert.ToBoolean(0)
				Else
					Return CType(curObj("PowerManagementSupported"), Boolean)
				End If
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPowerOnPasswordStatusNull() As Boolean
			Get
                		If curObj("PowerOnPasswordStatus") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property identifies system-wide hardware security settings for poweron 
		' password.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Description("The PowerOnPasswordStatus property identifies the system-wide hardware security settings for Power On Password Status.")> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		Public ReadOnly Property PowerOnPasswordStatus() As PowerOnPasswordStatusValues
			Get
    			    if (curObj("PowerOnPasswordStatus") Is Nothing) Then
					Return CType(System.Convert.ToInt32(0), PowerOnPasswordStatusValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("PowerOnPasswordStatus")), PowerOnPasswordStatusValues)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPowerStateNull() As Boolean
			Get
         			If curObj("PowerState") Is Nothing Then
					Return True
				Else
					Return False
				End If
        		End Get
		End Property

		<Description("Indicates the current power state of the computer system and its associated operating system. Regarding the power saving states, these are defined as follows: Value 4 (Unknown) indicates that the system is known to be in a power save mode, but its exact status in this mode is unknown; 2 (Low Power Mode) indicates that the system is in a power save state but still functioning, and may exhibit degraded performance; 3 (Standby) describes that the system is not functioning but could be brought to full power 'quickly'; and value 7 (Warning) indicates that the computerSystem is in a warning state, though also in a power save mode.")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property PowerState() As PowerStateValues
			Get
	    			' PowerStateValues.Unknown is 0, so a missing power state and a reported
	    			' Unknown look the same here.
	    			If curObj("PowerState") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), PowerStateValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("PowerState")), PowerStateValues)
				End If
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsPowerSupplyStateNull() As Boolean
			Get
                		If curObj("PowerSupplyState") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates current power supply state.  Value map and behavior of 
		' these properties are consistent with those for CurrentPowerState in this.
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The PowerSupplyState identifies the state of the enclosure's power supply (or supplies) when last booted.")> _
		Public ReadOnly Property PowerSupplyState() As PowerSupplyStateValues
			Get
    			    ' Shares the INVALID_ENUM_VALUE-at-0 layout with ChassisBootupState, so a
    			    ' missing value surfaces under that name.
    			    if (curObj("PowerSupplyState") Is Nothing) Then
					Return CType(System.Convert.ToInt32(0), PowerSupplyStateValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("PowerSupplyState")), PowerSupplyStateValues)
				End If
			End Get
		End Property

		<Description("A string that provides information on how the primary system owner can be reached (e.g. phone number, email address, ...).")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public ReadOnly Property PrimaryOwnerContact() As String
			Get
    			    return CType(curObj("PrimaryOwnerContact"), String)
            End Get
		End Property

		<Browsable(true)> _
		<Description("The name of the primary system owner.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property PrimaryOwnerName() As String
			Get
    			    return CType(curObj("PrimaryOwnerName"), String)
            End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsResetCapabilityNull() As Boolean
			Get
	    			If curObj("ResetCapability") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' If enabled, the reset button on the front panel of the unitary computer system has 
		' not been disabled and can perform a system reset.
		<Browsable(true)> _
		<Description("If enabled (value = 4), the unitary computer system can be reset via hardware (e.g. the power and reset buttons). If disabled (value = 3), hardware reset is not allowed. In addition to Enabled and Disabled, other values for the property are also defined - ""Not Implemented"" (5), ""Other"" (1) and ""Unknown"" (2).")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property ResetCapability() As ResetCapabilityValues
			Get
 	     			' ResetCapabilityValues puts INVALID_ENUM_VALUE at 0, and a missing value
 	     			' surfaces as that.
 	     			If curObj("ResetCapability") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), ResetCapabilityValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("ResetCapability")), ResetCapabilityValues)
				End If
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsResetCountNull() As Boolean
			Get
                		If curObj("ResetCount") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the number of automatic resets since the last intentional reset.
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<Description("The ResetCount property indicates the number of automatic resets since the last intentional reset.  A value of -1 indicates that the count is unknown.")> _
		Public ReadOnly Property ResetCount() As Int16
			Get
        			' A reported -1 is returned as is, but a missing value returns 0, which is
        			' also a valid count.
        			if (curObj("ResetCount") Is Nothing) Then
					Return System.Convert.ToInt16(0)
				Else
					Return CType(curObj("ResetCount"), Int16)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsResetLimitNull() As Boolean
			Get
	    			If curObj("ResetLimit") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property

		' Property indicates the number of times the system will reset.
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<Description("The ResetLimit property indicates the number of consecutive time the system reset will be attempted. A value of -1 indicates that the limit is unknown")> _
		Public ReadOnly Property ResetLimit() As Int16
			Get
				' Same conversion as ResetCount: -1 passes through, and a missing limit becomes 0.
				if (curObj("ResetLimit") Is Nothing) Then
					Return System.Convert.ToInt16(0)
				Else
					Return CType(curObj("ResetLimit"), Int16)
				End If
			End Get
		End Property

		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<Description("An array (bag) of strings that specify the roles this System plays in the IT-environment. Subclasses of System may override this property to define explicit Roles values. Alternately, a Working Group may describe the heuristics, conventions and guidelines for specifying Roles. For example, for an instance of a networking system, the Roles property might contain the string, 'Switch' or 'Bridge'.")> _
		Public Property Roles() As String()
			Get
    			    Return CType(curObj("Roles"), String())
			End Get
			Set
			    ' Array setters assign the value without conversion and follow the same embedded
			    ' and AutoCommit rules as the scalar setters.
			    curObj("Roles") = Value
                if  (isEmbedded = false) then
			        if (AutoCommitProp = true) then
                        PrivateLateBoundObject.Put()
                    end if
                end if
			End Set
		End Property

		<Description("The Status property is a string indicating the current status of the object. Various operational and non-operational statuses can be defined. Operational statuses are ""OK"", ""Degraded"" and ""Pred Fail"". ""Pred Fail"" indicates that an element may be functioning properly but predicting a failure in the near future. An example is a SMART-enabled hard drive. Non-operational statuses can also be specified. These are ""Error"", ""Starting"", ""Stopping"" and ""Service"". The latter, ""Service"", could apply during mirror-resilvering of a disk, reload of a user permissions list, or other administrative work. Not all such work is on-line, yet the managed element is neither ""OK"" nor in one of the other states.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public ReadOnly Property Status() As String
			Get
    			    return CType(curObj("Status"), String)
            End Get
		End Property

		<Browsable(true)> _
		<Description("The SupportContactDescription property is an array that indicates the support contact information for the Win32 computer system.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property SupportContactDescription() As String()
			Get
    			    Return CType(curObj("SupportContactDescription"), String())
			End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsSystemStartupDelayNull() As Boolean
			Get
   			     If curObj("SystemStartupDelay") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property will contain the number of seconds to delay before starting the 
		' operating system.
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		<Description("The SystemStartupDelay property indicates the time to delay before starting the operating system" & Chr(10) & Chr(10) & "Note:  The SE_SYSTEM_ENVIRONMENT_NAME privilege is required on IA64bit machines. This privilege is not required for 32bit systems.")> _
		Public Property SystemStartupDelay() As UInt16
			Get
        			if (curObj("SystemStartupDelay") Is Nothing) Then
					Return System.Convert.ToUInt16(0)
				Else
					Return CType(curObj("SystemStartupDelay"), UInt16)
				End If
			End Get
			Set
				' As with every setter here, a failing Put leaves the new value in curObj, so a
				' later CommitObject resends it.
				curObj("SystemStartupDelay") = CType(value, UInt16)
				if (isEmbedded = false) then
				    if (AutoCommitProp = true) then
						PrivateLateBoundObject.Put()
					end if
				end if
			End Set
		End Property

		' Property will contain the options used to start up the system.
		<Description("The SystemStartupOptions property array indicates the options for starting up the computer system. Note that this property is not writable on IA64 bit machines. " & Chr(10) & "Constraints: Must have a value." & Chr(10) & Chr(10) & "Note:  The SE_SYSTEM_ENVIRONMENT_NAME privilege is required on IA64bit machines. This privilege is not required for other systems.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public Property SystemStartupOptions() As String()
			Get
    			    Return CType(curObj("SystemStartupOptions"), String())
			End Get
			Set
			    ' ResetSystemStartupOptions is the route that writes NULL through this same commit
			    ' path.
			    curObj("SystemStartupOptions") = Value
                if  (isEmbedded = false) then
			        if (AutoCommitProp = true) then
                        PrivateLateBoundObject.Put()
                    end if
                end if
			End Set
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsSystemStartupSettingNull() As Boolean
			Get
			        If curObj("SystemStartupSetting") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property

		' Property which will specify which profile to start from, and from this 
		' point the startup options found in the system.ini will be available.
		<Description("The SystemStartupSetting property indicates the index of the default start profile. This value is 'calculated' so that it usually returns zero (0) because at write-time, the profile string is physically moved to the top of the list. (This is how Windows NT determines which value is the default.)" & Chr(10) & Chr(10) & "Note:  The SE_SYSTEM_ENVIRONMENT_NAME privilege is required on IA64bit machines. This privilege is not required for 32bit systems.")> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Property SystemStartupSetting() As Byte
			Get
			    if (curObj("SystemStartupSetting") Is Nothing) Then
					Return System.Convert.ToByte(0)
				Else
					Return CType(curObj("SystemStartupSetting"), Byte)
				End If
			End Get
			Set
				' The Byte parameter limits the stored index to 0 through 255.
				curObj("SystemStartupSetting") = CType(value, Byte)
				if (isEmbedded = false) then
				    if (AutoCommitProp = true) then
						PrivateLateBoundObject.Put()
					end if
				end if
			End Set
		End Property

		<Description("The SystemType property indicates the type of system running on the Win32 computer." & Chr(10) & "Constraints: Must have a value")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<Browsable(true)> _
		Public ReadOnly Property SystemType() As String
			Get
    			    return CType(curObj("SystemType"), String)
            End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsThermalStateNull() As Boolean
			Get
                		If curObj("ThermalState") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the state of the enclosure's thermal subsystem when 
		' the system was last booted.
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The ThermalState property identifies the enclosure's thermal state when last booted.")> _
		Public ReadOnly Property ThermalState() As ThermalStateValues
			Get
    		  	  	If curObj("ThermalState") Is Nothing Then
					Return CType(System.Convert.ToInt32(0), ThermalStateValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("ThermalState")), ThermalStateValues)
				End If
			End Get
		End Property
		
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsTotalPhysicalMemoryNull() As Boolean
			Get
                		If curObj("TotalPhysicalMemory") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates the total physical RAM.
		<Browsable(true)> _
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Description("The TotalPhysicalMemory property indicates the total size of physical memory." & Chr(10) & "Example: 67108864")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property TotalPhysicalMemory() As UInt64
			Get
    			    if (curObj("TotalPhysicalMemory") Is Nothing) Then
					Return System.Convert.ToUInt64(0)
				Else
					Return CType(curObj("TotalPhysicalMemory"), UInt64)
				End If
			End Get
		End Property

		<Browsable(true)> _
		<Description("The UserName property indicates the name of the currently-logged-on user." & Chr(10) & "Constraints: Must have a value. " & Chr(10) & "Example: johnsmith")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property UserName() As String
			Get
    			    return CType(curObj("UserName"), String)
            End Get
		End Property

		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property IsWakeUpTypeNull() As Boolean
			Get
                		If curObj("WakeUpType") Is Nothing Then
					Return True
				Else
					Return False
				End If
			End Get
		End Property
		
		' Property indicates what type of event caused the system to power up.
		<TypeConverter(GetType(WMIValueTypeConverter))> _
		<Browsable(true)> _
		<Description("The WakeUpType property indicates the event that caused the system to power up.")> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property WakeUpType() As WakeUpTypeValues
			Get
    			    ' WakeUpTypeValues starts with Reserved at 0, so a missing wake-up type reads
    			    ' as Reserved.
    			    if (curObj("WakeUpType") Is Nothing) Then
					Return CType(System.Convert.ToInt32(0), WakeUpTypeValues)
				Else
					Return CType(System.Convert.ToInt32(curObj("WakeUpType")), WakeUpTypeValues)
				End If
			End Get
		End Property
		
		<Description("The Workgroup property contains the name of the workgroup.  This value is only valid if the PartOfDomain property is FALSE.")> _
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public Property Workgroup() As String
			Get
    			    return CType(curObj("Workgroup"), String)
            End Get
			Set
			    ' ResetWorkgroup writes Nothing for this property through the same isEmbedded and
			    ' AutoCommit checks.
			    curObj("Workgroup") = Value
                if  (isEmbedded = false) then
			        if (AutoCommitProp = true) then
                        PrivateLateBoundObject.Put()
                    end if
                end if
			End Set
		End Property
		
		' Helper method to determine if an object is the proper class.
		private function CheckIfProperClass(Byval mgmtScope As ManagementScope, Byval path As ManagementPath, Byval OptionsParam As ObjectGetOptions) as Boolean
			' A matching class name in the path returns True without reading the object. Otherwise
			' a ManagementObject is built from the same scope, path and options, and its __CLASS
			' and __DERIVATION are inspected, which means reading it from WMI. The comparison
			' ignores case under the invariant culture, so win32_computersystem also matches.
			if ((path Is Nothing) = false) AndAlso (String.Compare(path.ClassName, Me.ManagementClassName, true, System.Globalization.CultureInfo.InvariantCulture) = 0) then
				return true
			Else
				return CheckIfProperClass(new ManagementObject(mgmtScope, path, OptionsParam))
			End If
		End function
		
		' Helper method to determine if an object is the proper class.
		private function CheckIfProperClass(Byval theObj As ManagementBaseObject) as Boolean 
			' The object's own class is tried first; a direct match avoids reading the derivation
			' list.
			if ((theObj Is Nothing) = false) AndAlso (String.Compare(CType(theObj("__CLASS"), String), Me.ManagementClassName, true, System.Globalization.CultureInfo.InvariantCulture) = 0) then
				return true
			End If
		    ' __DERIVATION lists the ancestor classes, so an instance of a class derived from the
		    ' expected one is accepted.
		    Dim arrClasses As Array = CType(theObj("__DERIVATION"), Array)
		    if Not (arrClasses Is Nothing) then
				Dim i as Integer = 0
        				For i = 0 to  arrClasses.Length - 1 
            				' Each ancestor is compared case-insensitively, and the first match
            				' returns True; if none matches the loop ends and False is returned.
            				if (String.Compare(CType(arrClasses.GetValue(i), String), Me.ManagementClassName, True, System.Globalization.CultureInfo.InvariantCulture) = 0) then
        	            				return True
					End if  
				Next i
			End If
			Return false
		End Function
		
		''' <summary>
		''' System.ComponentModel finds ShouldSerialize and Reset methods by name. This one reports
		''' AdminPasswordStatus as worth persisting or showing only when WMI holds a value, and
		''' WMIValueTypeConverter.ConvertTo uses that answer to print an empty string otherwise.
		''' </summary>
		private function ShouldSerializeAdminPasswordStatus() As boolean
    		    If IsAdminPasswordStatusNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeAutomaticResetBootOption() As boolean
    		    If IsAutomaticResetBootOptionNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Reset methods let a designer clear a writable property: they store Nothing, then follow
		''' the same isEmbedded and AutoCommit rules as the setters.
		''' </summary>
		private sub ResetAutomaticResetBootOption()
		    curObj("AutomaticResetBootOption") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		''' <summary>
		''' Read-only properties get only the ShouldSerialize half of the pair, since there is
		''' nothing for a Reset method to write.
		''' </summary>
		private function ShouldSerializeAutomaticResetCapability() As boolean
    		    If IsAutomaticResetCapabilityNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeBootOptionOnLimit() As boolean
    		    If IsBootOptionOnLimitNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeBootOptionOnWatchDog() As boolean
    		    If IsBootOptionOnWatchDogNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeBootROMSupported() As boolean
    		    If IsBootROMSupportedNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeChassisBootupState() As boolean
    		    If IsChassisBootupStateNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeCurrentTimeZone() As boolean
    		    If IsCurrentTimeZoneNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' After this runs, IsCurrentTimeZoneNull is True and the getter reports 0 again.
		''' </summary>
		private sub ResetCurrentTimeZone()
		    curObj("CurrentTimeZone") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		private function ShouldSerializeDaylightInEffect() As boolean
    		    If IsDaylightInEffectNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeDomainRole() As boolean
    		    If IsDomainRoleNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeEnableDaylightSavingsTime() As boolean
    		    If IsEnableDaylightSavingsTimeNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Restores the NULL state that no Boolean assignment through the EnableDaylightSavingsTime
		''' setter can produce.
		''' </summary>
		private sub ResetEnableDaylightSavingsTime()
		    curObj("EnableDaylightSavingsTime") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		private function ShouldSerializeFrontPanelResetStatus() As boolean
    		    If IsFrontPanelResetStatusNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeInfraredSupported() As boolean
    		    If IsInfraredSupportedNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Parses the fixed DMTF layout yyyymmddHHMMSS.mmmmmmsUUU: year at 0-3, month 4-5, day 6-7,
		''' hour 8-9, minute 10-11, second 12-13, a dot at 14, microseconds at 15-20, the offset
		''' sign at 21 and offset minutes at 22-24. Fields made entirely of asterisks keep their
		''' defaults. The result is shifted into this machine's local time zone.
		''' </summary>
		public shared function ToDateTime(Byval dmtfDate As String) As DateTime
			' Each part starts from DateTime.MinValue's component (year 1, month 1, day 1,
			' 00:00:00), which is what an all-asterisk field leaves in place.
			Dim initializer As DateTime = DateTime.MinValue
			Dim year As Integer = initializer.Year
			initializer = DateTime.MinValue
			Dim month As Integer = initializer.Month
			initializer = DateTime.MinValue
			Dim day As Integer = initializer.Day
			initializer = DateTime.MinValue
			Dim hour As Integer = initializer.Hour
			initializer = DateTime.MinValue
			Dim minute As Integer = initializer.Minute
			initializer = DateTime.MinValue
			Dim second As Integer = initializer.Second
			Dim millisec As Long = 0
			Dim strDmtfDate As String = dmtfDate
			Dim returnDate As DateTime = DateTime.MinValue
			Dim strTempSubStr As String = String.Empty
			' Nothing, an empty string and any length other than 25 are all rejected with
			' ArgumentOutOfRangeException before parsing begins.
			If strDmtfDate Is Nothing Then
				Throw New ArgumentOutOfRangeException()
			End If
			If strDmtfDate.Length = 0 Then
				Throw New ArgumentOutOfRangeException()
			End If
			If strDmtfDate.Length <> 25 Then
				Throw New ArgumentOutOfRangeException()
			End If
			Try
				strTempSubStr = strDmtfDate.Substring(0, 4)
				' Each field is either parsed whole or skipped when it is all asterisks; a partly
				' wild field such as "2*" reaches Int32.Parse and fails.
				If "****" <> strTempSubStr Then
					year = Int32.Parse(strTempSubStr)
				End If
				strTempSubStr = strDmtfDate.Substring(4, 2)
				If "**" <> strTempSubStr Then
					month = Int32.Parse(strTempSubStr)
				End If
				strTempSubStr = strDmtfDate.Substring(6, 2)
				If "**" <> strTempSubStr Then
					day = Int32.Parse(strTempSubStr)
				End If
				strTempSubStr = strDmtfDate.Substring(8, 2)
				If "**" <> strTempSubStr Then
					hour = Int32.Parse(strTempSubStr)
				End If
				strTempSubStr = strDmtfDate.Substring(10, 2)
				If "**" <> strTempSubStr Then
					minute = Int32.Parse(strTempSubStr)
				End If
				strTempSubStr = strDmtfDate.Substring(12, 2)
				If "**" <> strTempSubStr Then
					second = Int32.Parse(strTempSubStr)
				End If
				' The six digits from index 15 are microseconds, multiplied by TicksPerMillisecond
				' / 1000 = 10, so "123456" becomes 1234560 ticks; millisec holds ticks, not
				' milliseconds. The character at 14 is never checked.
				strTempSubStr = strDmtfDate.Substring(15, 6)
				If "******" <> strTempSubStr Then
					millisec = CType(Int64.Parse(strTempSubStr) * (TimeSpan.TicksPerMillisecond / 1000), Int64)
				End If
				If year < 0 OrElse month < 0 OrElse day < 0 OrElse hour < 0 OrElse minute < 0 OrElse minute < 0 OrElse second < 0 OrElse millisec < 0 Then
					Throw New ArgumentOutOfRangeException()
				End If
			Catch e As Exception
				' Any failure inside the block, parse errors included, is rethrown as a bare
				' ArgumentOutOfRangeException, so callers see one exception type for every
				' malformed field.
				Throw New ArgumentOutOfRangeException()
			End Try
			' Built with zero milliseconds and then advanced by the sub-second ticks, which keeps
			' microsecond precision the millisecond argument cannot carry. Out-of-range parts such
			' as month 13 throw from this constructor, outside the try.
			returnDate = New DateTime(year, month, day, hour, minute, second, 0)
			returnDate = returnDate.AddTicks(millisec)
			' The local offset is taken for the parsed wall-clock time, so daylight saving in
			' effect at that moment is included.
			Dim tempTimeSpan As TimeSpan = TimeZone.CurrentTimeZone.GetUtcOffset(returnDate)
			Dim diffInMin As Integer = 0
			Dim diffInMinStrLength As Long = 0
			' One minute is 600,000,000 ticks (60 s × 10,000,000), so this gives the local offset
			' in minutes, for example -300 for UTC-5.
			Dim utcOffset As Long = CType(tempTimeSpan.Ticks / 600000000, Long)
			strTempSubStr = strDmtfDate.Substring(22, 3)
			' An offset field of "***" leaves the value as parsed, taken as local time. Otherwise
			' the four characters from 21, sign included, are parsed, so "+060" gives 60 and
			' "-300" gives -300.
			If strTempSubStr <> "***" Then
				strTempSubStr = strDmtfDate.Substring(21, 4)
				Try
					diffInMin = Int32.Parse(strTempSubStr)
				Catch e As Exception
					Throw New ArgumentOutOfRangeException()
				End Try
				' Moves the value from the string's zone into the local one. With a local offset
				' of -300 and a string offset of +060, -300 - 60 = -360, so 12:00 becomes 06:00.
				diffInMinStrLength = utcOffset - diffInMin
				returnDate = returnDate.AddMinutes(diffInMinStrLength)
			End If
			Return returnDate
		End Function
		
		''' <summary>
		''' Formats a DateTime as the 25-character DMTF text ToDateTime reads, using this machine's
		''' UTC offset for that moment.
		''' </summary>
		public shared function ToDmtfDateTime(Byval [date] As DateTime) As String
			Dim utcString As String = String.Empty
			Dim dmtfDateTime As String = String.Empty
			Dim tempString As String = String.Empty
			Dim tempTimeSpan As TimeSpan = TimeZone.CurrentTimeZone.GetUtcOffset([date])
			Dim utcOffset As Long = CType(tempTimeSpan.Ticks / 600000000, Long)
			' 999 is the largest magnitude the three-digit offset field can hold; an offset of
			' 1000 minutes would need a fourth digit.
			If Math.Abs(utcOffset) > 999 Then
				'the difference cannot be accurately represented
				'by the DMTF datetime format, therefore we will
				'change the time representation to GMT
				[date] = [date].ToUniversalTime()
				utcString = "+000"
			Else
				' A non-negative offset is written as its minute count padded to three digits:
				' +5:30 is 330 minutes and gives "+330", and zero gives "+000".
				If tempTimeSpan.Ticks >= 0 Then
					utcString = "+" + (tempTimeSpan.Ticks / 600000000).ToString().PadLeft(3, "0"c)
				Else
					' For a negative offset the minus sign is stripped from the text and re-added
					' after padding, so -30 minutes becomes "30", then "030", then "-030".
					tempString = utcOffset.ToString()
					utcString = "-" + tempString.Substring(1, tempString.Length - 1).PadLeft(3, "0"c)
				End If
			End If
			' Each date and time part is zero-padded to a fixed width so it lands at the index
			' ToDateTime expects; year 1 becomes "0001".
			tempString = [date].Year.ToString().PadLeft(4, "0"c)
			dmtfDateTime += tempString
			tempString = [date].Month.ToString().PadLeft(2, "0"c)
			dmtfDateTime += tempString
			tempString = [date].Day.ToString().PadLeft(2, "0"c)
			dmtfDateTime += tempString
			tempString = [date].Hour.ToString().PadLeft(2, "0"c)
			dmtfDateTime += tempString
			tempString = [date].Minute.ToString().PadLeft(2, "0"c)
			dmtfDateTime += tempString
			tempString = [date].Second.ToString().PadLeft(2, "0"c)
			dmtfDateTime += tempString
			dmtfDateTime += "."
			' Subtracting the same second with no fraction leaves the sub-second ticks, and * 1000
			' / 10000 turns 100 ns ticks into microseconds: 1,234,567 ticks gives 123456.7, which
			' the Long conversion rounds to 123457.
			Dim microsec As Long = CType(([date].Ticks - (New DateTime([date].Year, [date].Month, [date].Day, [date].Hour, [date].Minute, [date].Second, 0)).Ticks) * 1000 / 10000, Long)
			tempString = microsec.ToString()
			' The six-character cap keeps the result at 25 characters, with the dot at 14 and the
			' sign at 21.
			If tempString.Length > 6 Then
				tempString = tempString.Substring(0, 6)
			End If
			dmtfDateTime += tempString.PadLeft(6, "0"c)
			dmtfDateTime += utcString
			Return dmtfDateTime
		End Function
		
		''' <summary>
		''' Keeps the designer from showing InstallDate when WMI has no date; otherwise it would
		''' display DateTime.MinValue.
		''' </summary>
		private function ShouldSerializeInstallDate() As boolean
    		    If IsInstallDateNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeKeyboardPasswordStatus() As boolean
    		    If IsKeyboardPasswordStatusNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeNetworkServerModeEnabled() As boolean
    		    If IsNetworkServerModeEnabledNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeNumberOfProcessors() As boolean
    		    If IsNumberOfProcessorsNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Matters more than most because the PartOfDomain getter turns NULL into False; without
		''' this check the designer would show workgroup membership for an unknown value.
		''' </summary>
		private function ShouldSerializePartOfDomain() As boolean
    		    If IsPartOfDomainNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializePauseAfterReset() As boolean
    		    If IsPauseAfterResetNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializePowerManagementSupported() As boolean
    		    If IsPowerManagementSupportedNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializePowerOnPasswordStatus() As boolean
    		    If IsPowerOnPasswordStatusNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializePowerState() As boolean
    		    If IsPowerStateNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializePowerSupplyState() As boolean
    		    If IsPowerSupplyStateNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeResetCapability() As boolean
    		    If IsResetCapabilityNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeResetCount() As boolean
    		    If IsResetCountNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeResetLimit() As boolean
    		    If IsResetLimitNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Writes NULL for the Roles array; Roles has no Is...Null or ShouldSerialize companion, so
		''' only this Reset half exists for it.
		''' </summary>
		private sub ResetRoles()
		    curObj("Roles") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		private function ShouldSerializeSystemStartupDelay() As boolean
    		    If IsSystemStartupDelayNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' After this runs, IsSystemStartupDelayNull is True and the getter falls back to 0.
		''' </summary>
		private sub ResetSystemStartupDelay()
		    curObj("SystemStartupDelay") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		''' <summary>
		''' Clears the startup options array through the same commit rules as its setter.
		''' </summary>
		private sub ResetSystemStartupOptions()
		    curObj("SystemStartupOptions") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		private function ShouldSerializeSystemStartupSetting() As boolean
    		    If IsSystemStartupSettingNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' After this runs, IsSystemStartupSettingNull is True and the getter returns 0 again.
		''' </summary>
		private sub ResetSystemStartupSetting()
		    curObj("SystemStartupSetting") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub 

		private function ShouldSerializeThermalState() As boolean
    		    If IsThermalStateNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		private function ShouldSerializeTotalPhysicalMemory() As boolean
    		    If IsTotalPhysicalMemoryNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Like the other ShouldSerialize methods, this simply negates the matching Is...Null
		''' property.
		''' </summary>
		private function ShouldSerializeWakeUpType() As boolean
    		    If IsWakeUpTypeNull = false Then
            			Return True
        		End If
        		Return False
        	End Function

		''' <summary>
		''' Clears Workgroup to NULL; the string getter then returns Nothing.
		''' </summary>
		private sub ResetWorkgroup()
		    curObj("Workgroup") = Nothing
            if  (isEmbedded = false) then
		        if (AutoCommitProp = true) then
                    PrivateLateBoundObject.Put()
                end if
            end if
        end sub
		
		' Method saves/commits changes to properties
		<Browsable(true)> _
		Public Sub CommitObject()
			' Does nothing for an embedded wrapper. For a bound one it sends every change held in
			' curObj back in one Put, which is how writes made with AutoCommit off are saved.
			if (isEmbedded = false) then
				PrivateLateBoundObject.Put()
			end if
		End Sub
		
		' Constructs the path for the object.
		private shared function ConstructPath(Byval keyName As String) As String
		Dim strPath As String
		strPath = "ROOT\CIMV2:Win32_ComputerSystem"
		' keyName is placed between the quotes as given, so "HOST1" yields
		' ROOT\CIMV2:Win32_ComputerSystem.Name="HOST1".
		strPath = String.Concat(strPath, ".Name=""" + keyName + """")
		return strPath
		End Function
		
		
		' Enumerates all the computer systems on the machine and returns a
		' collection of computer systems.
		Public Shared Function GetInstances() As ComputerSystemCollection
			' The casts select the scope-and-EnumerationOptions overload, so this enumerates every
			' instance with ManagementClass.GetInstances instead of running a query.
			return GetInstances(CType(Nothing, ManagementScope), CType(Nothing, EnumerationOptions))
        End Function

		Public Shared Function GetInstances(Byval condition As String) As ComputerSystemCollection
			' Nothing for scope and property list resolves to the three-argument query overload,
			' where the condition becomes the WHERE part of a SelectQuery.
			return GetInstances(Nothing, condition , Nothing)
        End Function
        
		Public Shared Function GetInstances(Byval selectedProperties As String()) As ComputerSystemCollection
			' Leaving the condition Nothing selects every instance but asks only for the listed
			' properties.
			return GetInstances( Nothing, Nothing , selectedProperties )
        End Function
        
		Public Shared Function GetInstances(Byval condition As String, Byval selectedProperties As String()) As ComputerSystemCollection
			return GetInstances( Nothing, condition, selectedProperties )
        End Function
        
		Public Shared Function GetInstances(Byval mgmtScope As ManagementScope, Byval enumOptions As EnumerationOptions) As ComputerSystemCollection
			' Scope resolution order: the argument, then StaticScope, then a new default scope
			' pointed at root\CIMV2 on the local machine.
			if (mgmtScope Is Nothing) then
				if (statMgmtScope Is Nothing) then
					mgmtScope = new ManagementScope()
					mgmtScope.Path.NamespacePath = "root\CIMV2"
				else
					mgmtScope = statMgmtScope
				End If
			End If
			Dim pathObj As New ManagementPath()
			pathObj.ClassName = "Win32_ComputerSystem"
			pathObj.NamespacePath = "root\CIMV2"
			' The class path is always root\CIMV2:Win32_ComputerSystem; only the scope decides
			' which machine and connection are used.
			Dim clsObject As New ManagementClass(mgmtScope, pathObj, Nothing)
			' EnsureLocatable is forced on only when no options are passed, so each returned
			' object carries a path that Put, Delete and the method wrappers can use. Options
			' supplied by a caller are passed through untouched.
			if enumOptions Is Nothing then
				enumOptions = new EnumerationOptions()
				enumOptions.EnsureLocatable = true
			End If
			' No wrappers are built here; ComputerSystem objects are created only as the
			' collection is enumerated or copied.
			return new ComputerSystemCollection(clsObject.GetInstances(enumOptions))
		End Function
        
		Public Shared Function GetInstances(Byval mgmtScope As ManagementScope, Byval condition As String) As ComputerSystemCollection
			return GetInstances( mgmtScope, condition , Nothing )
        End Function
        
		Public Shared Function GetInstances(Byval mgmtScope As ManagementScope, Byval selectedProperties As String()) As ComputerSystemCollection
			return GetInstances( mgmtScope, Nothing, selectedProperties )
        End Function
        
		Public Shared Function GetInstances(Byval mgmtScope As ManagementScope, Byval condition As String, Byval selectedProperties As String()) As ComputerSystemCollection
			if (mgmtScope Is Nothing) then
				if (statMgmtScope Is Nothing) then
					mgmtScope = new ManagementScope()
					mgmtScope.Path.NamespacePath = "root\CIMV2"
				else
					mgmtScope = statMgmtScope
				End If
			End If
			' Runs a SelectQuery for the class with the given condition and property list.
			' EnsureLocatable is always on here, and this overload takes no other options.
			Dim ObjectSearcher As New ManagementObjectSearcher(mgmtScope, New SelectQuery("Win32_ComputerSystem", condition , selectedProperties ))
			Dim enumOptions as new EnumerationOptions()
			enumOptions.EnsureLocatable = true
			ObjectSearcher.Options = enumOptions
			return new ComputerSystemCollection(ObjectSearcher.Get())
		End Function

		'Return a new instance of a WMI object.
		<Browsable(true)> _
		Public Shared Function CreateInstance() As ComputerSystem
			Dim mgmtScope As ManagementScope = Nothing
			' Falls back from StaticScope to a new scope on CreatedWmiNamespace; unlike
			' GetInstances there is no scope parameter.
			if (statMgmtScope Is Nothing) then
				mgmtScope = new ManagementScope()
				mgmtScope.Path.NamespacePath = CreatedWmiNamespace
			else
				mgmtScope = statMgmtScope
			End If

			Dim tmpPath As New ManagementPath( CreatedClassName )
			Dim tmpMbo as New ManagementClass(mgmtScope, tmpPath, nothing)
						
			' The new instance exists only in memory until a setter Puts it under AutoCommit or
			' CommitObject is called. It goes through the ManagementObject constructor, so the
			' wrapper is bound, not embedded.
			Dim newObj As New ComputerSystem(tmpMbo.CreateInstance())
			return newObj
		End Function

		' Mark object for deletion.
		<Browsable(true)> _
		Public Sub Delete()
			' Acts on PrivateLateBoundObject, which only the bound constructors assign, so the
			' wrapper must be a bound one.
			PrivateLateBoundObject.Delete()
		End Sub
		
		
		' Join a computer to a domain or a workgroup. The user actiong this method should have 
		' administrative rights.
		Public Function JoinDomainOrWorkgroup(Byval AccountOU As String, Byval FJoinOptions As UInt32, Byval _
								Name As String, Byval Password As String, Byval UserName As String) As UInt32
			if (isEmbedded = false) then
				Dim inParams As ManagementBaseObject = Nothing
				' The in-parameter object is fetched from the bound instance, filled by name and
				' passed to InvokeMethod. The method's ReturnValue is converted to UInt32 and
				' returned unchanged, so its meaning comes from the WMI method.
				inParams = PrivateLateBoundObject.GetMethodParameters("JoinDomainOrWorkgroup")
                inParams("AccountOU") = AccountOU
                inParams("FJoinOptions") = CType(FJoinOptions, UInt32)
                inParams("Name") = Name
                inParams("Password") = Password
                inParams("UserName") = UserName

		    		Dim outParams As ManagementBaseObject = PrivateLateBoundObject.InvokeMethod("JoinDomainOrWorkgroup", inParams, Nothing)
                return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			else
				' An embedded wrapper returns 0 without invoking anything, so a 0 result alone
				' does not show that the call was made.
				return System.Convert.ToUInt32(0)
			End If
		End Function
		
		' Rename a machine in the repository.
		Public Function Rename(Byval Name As String, Byval Password As String, Byval UserName As String) As UInt32
			if (isEmbedded = false) then
				Dim inParams As ManagementBaseObject = Nothing
				' Same pattern as JoinDomainOrWorkgroup: the three inputs are set by name and the
				' Rename method's ReturnValue is passed back.
				inParams = PrivateLateBoundObject.GetMethodParameters("Rename")
                inParams("Name") = Name
                inParams("Password") = Password
                inParams("UserName") = UserName

		    		Dim outParams As ManagementBaseObject = PrivateLateBoundObject.InvokeMethod("Rename", inParams, Nothing)
                return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			else
				return System.Convert.ToUInt32(0)
			End If
		End Function
		
		' Set the power state of a Win32 computer system.
		Public Function SetPowerState(Byval PowerState As UInt16, Byval Time As DateTime) As UInt32
			if (isEmbedded = false) then
				Dim inParams As ManagementBaseObject = Nothing
				inParams = PrivateLateBoundObject.GetMethodParameters("SetPowerState")
                inParams("PowerState") = CType(PowerState, UInt16)
                ' Time is sent as DMTF text built by ToDmtfDateTime from this machine's UTC offset
                ' at that moment.
                inParams("Time") = ToDmtfDateTime(Time)

		    		Dim outParams As ManagementBaseObject = PrivateLateBoundObject.InvokeMethod("SetPowerState", inParams, Nothing)
                return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			else
				return System.Convert.ToUInt32(0)
			End If
		End Function
		
		' Unjoins a computer to a domain or a workgroup. The user invoking this 
		' method should have administrative privileges.
		Public Function UnjoinDomainOrWorkgroup(Byval FUnjoinOptions As UInt32, Byval Password As String, Byval UserName As String) As UInt32
			if (isEmbedded = false) then
				Dim inParams As ManagementBaseObject = Nothing
				inParams = PrivateLateBoundObject.GetMethodParameters("UnjoinDomainOrWorkgroup")
                ' The unjoin options are passed through as given; the returned code, like the
                ' other wrappers', comes straight from the WMI method.
                inParams("FUnjoinOptions") = CType(FUnjoinOptions, UInt32)
                inParams("Password") = Password
                inParams("UserName") = UserName

		    		Dim outParams As ManagementBaseObject = PrivateLateBoundObject.InvokeMethod("UnjoinDomainOrWorkgroup", inParams, Nothing)
                return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
			else
				return System.Convert.ToUInt32(0)
			End If
		End Function
		
		'Enumerator implementation enabling enumeration of instances.
		Public Class ComputerSystemCollection
			Inherits object
			Implements ICollection
		
			''' <summary>
			''' Holds the underlying result set; counting and enumeration delegate to it, and
			''' wrapping happens only on the way out.
			''' </summary>
			Dim objCollection As ManagementObjectCollection 
			
			Public Sub New(Byval objCol As ManagementObjectCollection)
				objCollection = objCol
			End Sub
			
			Public ReadOnly Property Count() As Integer Implements ICollection.Count
				Get
    					' Counts the underlying results without building any wrappers.
    					return objCollection.Count       
            End Get
			End Property
			
			Public ReadOnly Property IsSynchronized() As Boolean  Implements ICollection.IsSynchronized
				Get
    					return objCollection.IsSynchronized   
            End Get
			End Property
			
			Public ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
				Get
    					' Returns this wrapper rather than the underlying collection's own root,
    					' so locking it does not lock the ManagementObjectCollection.
    					return me
            End Get
			End Property
			
			Public Sub CopyTo(Byval array As System.Array, Byval index As Integer) Implements ICollection.CopyTo
				' CopyTo first places raw ManagementObjects in the array and then overwrites each
				' slot from index on with a new ComputerSystem, so the array's element type must
				' accept both kinds, for example Object().
				objCollection.CopyTo(array, index)
				Dim i as Integer
				' The loop covers exactly Count slots starting at index: with index 2 and 3
				' results, slots 2, 3 and 4 are rewritten.
				For i=index to index + objCollection.Count - 1
					array.SetValue(new ComputerSystem(CType(array.GetValue(i), ManagementObject)), i)
				Next i
			End Sub
			
			Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
				' Each call gets a fresh enumerator over the underlying collection, wrapped so
				' that Current yields ComputerSystem objects.
				return new ComputerSystemEnumerator(objCollection.GetEnumerator())
			End Function
			
			Public Class ComputerSystemEnumerator
				Inherits object
				Implements IEnumerator
			
				Dim objEnumerator As ManagementObjectCollection.ManagementObjectEnumerator 
			
				Public Sub New(Byval objEnum As ManagementObjectCollection.ManagementObjectEnumerator)
					objEnumerator = objEnum
				End Sub
				
				Public ReadOnly Property Current() As Object Implements IEnumerator.Current
					Get
    						' A new ComputerSystem is built on every read of Current, so two reads
    						' at the same position give two wrappers over the same
    						' ManagementObject, each passing through that constructor's class
    						' check.
    						return new ComputerSystem(CType(objEnumerator.Current, ManagementObject))
        			End Get
				End Property
			
				Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
					return objEnumerator.MoveNext()
				End Function
				
				Public Sub Reset() Implements IEnumerator.Reset
					' Forwarded unchanged to the underlying enumerator, so enumeration restarts
					' from its first element.
					objEnumerator.Reset()
				End Sub
			End Class
		End Class
		
		'Class implements a type converter to handle properties with WMIValue type.
		' These properties accept different types of values when used in Puts.
		Public Class WMIValueTypeConverter
    			Inherits TypeConverter
    
    			''' <summary>
    			''' Converter for the property's declared type; every member below delegates to it,
    			''' and only ConvertTo adds behavior of its own.
    			''' </summary>
    			Dim baseConverter As TypeConverter
    
    
    			Public Sub New(baseType As Type)
        			' The component model passes the property's type when it creates a converter
        			' named in a TypeConverter attribute, so baseConverter matches Boolean, Int16,
        			' the enums and so on.
        			baseConverter = TypeDescriptor.GetConverter(baseType)
    			End Sub
    
    			Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, srcType as Type) As Boolean
        			Return baseConverter.CanConvertFrom(context, srcType)
    			End Function
    
    
			Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
        			Return baseConverter.CanConvertTo(context, destinationType)
    			End Function
    
    
    			Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As System.Globalization.CultureInfo, value As Object) As Object
        			Return baseConverter.ConvertFrom(context, culture, value)
    			End Function
    
    
    			Public Overrides Function CreateInstance(context As ITypeDescriptorContext, dictionary As IDictionary) As Object
        			Return baseConverter.CreateInstance(context, dictionary)
    			End Function
    
    
    			Public Overrides Function GetCreateInstanceSupported(context As ITypeDescriptorContext) As Boolean
        			Return baseConverter.GetCreateInstanceSupported(context)
    			End Function
    
			Public Overrides Function GetProperties(context As ITypeDescriptorContext, value As Object, attributeVar() As Attribute) As PropertyDescriptorCollection
				Return baseConverter.GetProperties(context, value, attributeVar)
    			End Function
    
    
    			Public Overrides Function GetPropertiesSupported(context As ITypeDescriptorContext) As Boolean
        			Return baseConverter.GetPropertiesSupported(context)
    			End Function
    
    
    			Public Overrides Function GetStandardValues(context As ITypeDescriptorContext) As StandardValuesCollection
        			Return baseConverter.GetStandardValues(context)
    			End Function
    
    
    			Public Overrides Function GetStandardValuesExclusive(context As ITypeDescriptorContext) As Boolean
        			Return baseConverter.GetStandardValuesExclusive(context)
    			End Function
    
    			Public Overrides Function GetStandardValuesSupported(context As ITypeDescriptorContext) As Boolean
        			Return baseConverter.GetStandardValuesSupported(context)
    			End Function
    
    			Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As System.Globalization.CultureInfo, value As Object, destinationType As Type) As Object
				' When the property's ShouldSerialize method reports no WMI value, the displayed
				' text is empty instead of the zero default the getter returns; without a context
				' the value is converted normally.
				if context IsNot Nothing AndAlso Not context.PropertyDescriptor.ShouldSerializeValue(context.Instance) Then

 					Return ""
				End If
 
        			Return baseConverter.ConvertTo(context, culture, value, destinationType)
    			End Function
		End Class
		
		'Helper class (type converter) to enable expand/collapse the ManagementSystemProperties fields in the 
		'Properties window of Visual Studio Designer
		<TypeConverter(GetType(ExpandableObjectConverter))> _
		Public Class ManagementSystemProperties
			
			''' <summary>
			''' The object whose double-underscore system properties are read on each access;
			''' nothing is cached.
			''' </summary>
			Dim PrivateLateBoundObject As ManagementBaseObject
			
			Public Sub New(Byval ManagedObject As ManagementBaseObject)
				MyBase.New()
				PrivateLateBoundObject = ManagedObject
			End Sub
			
			<Browsable(true)> _
			Public ReadOnly Property GENUS() As Integer
				Get
					Return CType(PrivateLateBoundObject("__GENUS"), Integer)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property [CLASS]() As String
				Get
					Return CType(PrivateLateBoundObject("__CLASS"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property SUPERCLASS() As String
				Get
					Return CType(PrivateLateBoundObject("__SUPERCLASS"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property DYNASTY() As String
				Get
					Return CType(PrivateLateBoundObject("__DYNASTY"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property RELPATH() As String
				Get
					Return CType(PrivateLateBoundObject("__RELPATH"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property PROPERTY_COUNT() As Integer
				Get
					Return CType(PrivateLateBoundObject("__PROPERTY_COUNT"), Integer)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property DERIVATION() As String()
				Get
					' The same ancestor list CheckIfProperClass searches when accepting subclass
					' instances.
					Return CType(PrivateLateBoundObject("__DERIVATION"), String())
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property SERVER() As String
				Get
					Return CType(PrivateLateBoundObject("__SERVER"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property [NAMESPACE]() As String
				Get
					Return CType(PrivateLateBoundObject("__NAMESPACE"), String)
				End Get
			End Property
			
			<Browsable(true)> _
			Public ReadOnly Property PATH() As String
				Get
					' __PATH is the full object path, the form ConstructPath builds from a key.
					Return CType(PrivateLateBoundObject("__PATH"), String)
				End Get
			End Property
		End Class
		
		' Enumeration values for the properties. This contains all the property values
		' in the property map.
		Public enum AdminPasswordStatusValues
			''' <summary>
			''' The numbers match the WMI integers. The getter casts without validation, and 0 is
			''' also what it returns when WMI has no value.
			''' </summary>
			Disabled = 0
			Enabled = 1
			Not_Implemented = 2
			Unknown = 3
		End Enum
		
		Public enum BootOptionOnLimitValues
			''' <summary>
			''' Both boot option enums share this numbering, and a missing value reads as Reserved
			''' in each.
			''' </summary>
			Reserved = 0
			Operating_system = 1
			System_utilities = 2
			Do_not_reboot = 3
		End Enum
		
		Public enum BootOptionOnWatchDogValues
			Reserved = 0
			Operating_system = 1
			System_utilities = 2
			Do_not_reboot = 3
		End Enum
		
		Public enum ChassisBootupStateValues
			Other = 1
			Unknown = 2
			Safe = 3
			Warning = 4
			Critical = 5
			Non_recoverable = 6
			''' <summary>
			''' INVALID_ENUM_VALUE names 0, which is what ChassisBootupState returns when WMI has no
			''' value, since the real codes start at 1.
			''' </summary>
			INVALID_ENUM_VALUE = 0
		End Enum
		
		Public enum DomainRoleValues
			''' <summary>
			''' Standalone_Workstation at 0 is also the result DomainRole returns for a missing
			''' value.
			''' </summary>
			Standalone_Workstation = 0
			Member_Workstation = 1
			Standalone_Server = 2
			Member_Server = 3
			Backup_Domain_Controller = 4
			Primary_Domain_Controller = 5
		End Enum
		
		Public enum FrontPanelResetStatusValues
			Disabled = 0
			Enabled = 1
			Not_Implemented = 2
			Unknown = 3
		End Enum
		
		Public enum KeyboardPasswordStatusValues
			Disabled = 0
			Enabled = 1
			Not_Implemented = 2
			Unknown = 3
		End Enum
		
		Public enum PowerManagementCapabilitiesValues
			''' <summary>
			''' PowerManagementCapabilities converts each array element to one of these; an element
			''' outside 0 to 7 keeps its bare number.
			''' </summary>
			Unknown = 0
			Not_Supported = 1
			Disabled = 2
			Enabled = 3
			Power_Saving_Modes_Entered_Automatically = 4
			Power_State_Settable = 5
			Power_Cycling_Supported = 6
			Timed_Power_On_Supported = 7
		End Enum
		
		Public enum PowerOnPasswordStatusValues
			Disabled = 0
			Enabled = 1
			Not_Implemented = 2
			Unknown = 3
		End Enum
		
		Public enum PowerStateValues
			''' <summary>
			''' Unknown at 0 is also the result for a missing PowerState.
			''' </summary>
			Unknown = 0
			Full_Power = 1
			Power_Save_Low_Power_Mode = 2
			Power_Save_Standby = 3
			Power_Save_Unknown = 4
			Power_Cycle = 5
			Power_Off = 6
			Power_Save_Warning = 7
			Power_Save_Hibernate = 8
			Power_Save_Soft_Off = 9
		End Enum
		
		Public enum PowerSupplyStateValues
			Other = 1
			Unknown = 2
			Safe = 3
			Warning = 4
			Critical = 5
			Non_recoverable = 6
			''' <summary>
			''' Gives a name to the 0 that PowerSupplyState returns when WMI has no value.
			''' </summary>
			INVALID_ENUM_VALUE = 0
		End Enum
		
		Public enum ResetCapabilityValues
			Other = 1
			Unknown = 2
			Disabled = 3
			Enabled = 4
			Not_Implemented = 5
			''' <summary>
			''' Gives a name to the 0 that ResetCapability returns when WMI has no value.
			''' </summary>
			INVALID_ENUM_VALUE = 0
		End Enum
		
		Public enum ThermalStateValues
			Other = 1
			Unknown = 2
			Safe = 3
			Warning = 4
			Critical = 5
			Non_recoverable = 6
			''' <summary>
			''' Gives a name to the 0 that ThermalState returns when WMI has no value.
			''' </summary>
			INVALID_ENUM_VALUE = 0
		End Enum
		
		Public enum WakeUpTypeValues
			''' <summary>
			''' Reserved at 0 is what WakeUpType returns when the value is missing.
			''' </summary>
			Reserved = 0
			Other = 1
			Unknown = 2
			APM_Timer = 3
			Modem_Ring = 4
			LAN_Remote = 5
			Power_Switch = 6
			PCI_PME_ = 7
			AC_Power_Restored = 8
		End Enum
	End Class
End Namespace
