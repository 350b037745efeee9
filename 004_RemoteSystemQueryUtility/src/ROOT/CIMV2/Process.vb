Imports System.ComponentModel
Imports System.Management

Namespace ROOT.CIMV2
	
	' This class is an implementation of the "Win32_Process" WMI class.
	' A sequence of events on a Win32 system.
	' Only the members the query code uses are generated.
	Public Class Process
		Inherits System.ComponentModel.Component
		
		'Private property to hold the name of WMI class which created this class.
		Private Shared CreatedClassName as String = "Win32_Process"

		' Underlying lateBound WMI object.
		private  PrivateLateBoundObject as System.Management.ManagementObject
		
		' The current WMI object used
		Private curObj As ManagementBaseObject
		
		'Constructor that takes an underlying ManagementObject.
		Public Sub New(Byval theObject As ManagementObject)
			MyBase.New()
			if CheckIfProperClass(theObject) = true then
				PrivateLateBoundObject = theObject
				curObj = PrivateLateBoundObject
			Else
				Throw new ArgumentException("Class name does not match.")
			End If
		End Sub
		
		' Underlying lateBound WMI object.
		<browsable(false)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property LateBoundObject() As System.Management.ManagementBaseObject
			Get
    				return curObj    
            End Get
		End Property
		
		' Helper method to determine if an object is the proper class.
		private function CheckIfProperClass(Byval theObj As ManagementBaseObject) as Boolean 
			if ((theObj Is Nothing) = false) AndAlso (String.Compare(CType(theObj("__CLASS"), String), CreatedClassName, true, System.Globalization.CultureInfo.InvariantCulture) = 0) then
				return true
			End If
		    Dim arrClasses As Array = CType(theObj("__DERIVATION"), Array)
		    if Not (arrClasses Is Nothing) then
				Dim i as Integer = 0
        				For i = 0 to  arrClasses.Length - 1 
            				if (String.Compare(CType(arrClasses.GetValue(i), String), CreatedClassName, True, System.Globalization.CultureInfo.InvariantCulture) = 0) then
        	            				return True
					End if  
				Next i
			End If
			Return false
		End Function
		
		' Terminates a process and all of its threads.
		Public Function Terminate(Byval Reason As UInt32) As UInt32
			Dim inParams As ManagementBaseObject = Nothing
			inParams = PrivateLateBoundObject.GetMethodParameters("Terminate")
            inParams("Reason") = CType(Reason, UInt32)

	    		Dim outParams As ManagementBaseObject = PrivateLateBoundObject.InvokeMethod("Terminate", inParams, Nothing)
            return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
		End Function
		
		' Static scope object if needed; default value is nothing.
		Private Shared statMgmtScope as ManagementScope = Nothing
		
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
				statMgmtScope = Value
			End Set
		End Property
		
		' Creates a new process. The class is bound on StaticScope, so the process is created on the
		' computer that scope names.
		Public Shared Function Create(Byval CommandLine As String, Byval CurrentDirectory As String, Byval ProcessStartupInformation As ManagementBaseObject, ByRef ProcessId As UInt32) As UInt32
			Dim inParams As ManagementBaseObject = Nothing
			Dim mgmtPath As ManagementPath = New ManagementPath(CreatedClassName)
			Dim classObj As ManagementClass = New ManagementClass(statMgmtScope, mgmtPath, Nothing)
			inParams = classObj.GetMethodParameters("Create")
            inParams("CommandLine") = CommandLine
            inParams("CurrentDirectory") = CurrentDirectory
            inParams("ProcessStartupInformation") = ProcessStartupInformation

	    		Dim outParams As ManagementBaseObject = classObj.InvokeMethod("Create", inParams, Nothing)
            ProcessId = System.Convert.ToUInt32(outParams.Properties("ProcessId").Value)
            return System.Convert.ToUInt32(outParams.Properties("ReturnValue").Value)
		End Function
	End Class
End Namespace
