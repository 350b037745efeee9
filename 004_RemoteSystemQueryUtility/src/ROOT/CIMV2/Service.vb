Imports System.ComponentModel
Imports System.Management

Namespace ROOT.CIMV2
	
	' This class is an implementation of the "Win32_Service" WMI class.
	' A service on a Win32 computer system.
	' Only the members the query code uses are generated.
	Public Class Service
		Inherits System.ComponentModel.Component
		
		'Private property to hold the name of WMI class which created this class.
		Private Shared CreatedClassName as String = "Win32_Service"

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
	End Class
End Namespace
