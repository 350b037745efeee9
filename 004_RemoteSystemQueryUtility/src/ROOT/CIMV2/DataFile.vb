Imports System.ComponentModel
Imports System.Management

Namespace ROOT.CIMV2
	
	' This class is an implementation of the "CIM_DataFile" WMI class.
	' A data file: a file that is not a directory.
	' Only the members the query code uses are generated.
	Public Class DataFile
		Inherits System.ComponentModel.Component
		
		'Private property to hold the name of WMI class which created this class.
		Private Shared CreatedClassName as String = "CIM_DataFile"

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
		
		' Property indicates the date and time the file was created.
		<Browsable(true)> _
		<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property CreationDate() As DateTime
			Get
        			If (curObj("CreationDate") Is Nothing) Then
					Return DateTime.MinValue
				Else
					Return ToDateTime(CType(curObj("CreationDate"), String))
				End If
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
		
		''' <summary>
		''' Parses a 25-character DMTF datetime into a DateTime. The layout is yyyymmddHHMMSS, a
		''' dot, six digits of microseconds, a sign and three digits of offset in minutes. A null,
		''' empty or differently sized string throws ArgumentOutOfRangeException before any field is
		''' read.
		''' </summary>
		public shared function ToDateTime(Byval dmtfDate As String) As DateTime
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
				strTempSubStr = strDmtfDate.Substring(15, 6)
				If "******" <> strTempSubStr Then
					millisec = CType(Int64.Parse(strTempSubStr) * (TimeSpan.TicksPerMillisecond / 1000), Int64)
				End If
				If year < 0 OrElse month < 0 OrElse day < 0 OrElse hour < 0 OrElse minute < 0 OrElse minute < 0 OrElse second < 0 OrElse millisec < 0 Then
					Throw New ArgumentOutOfRangeException()
				End If
			Catch e As Exception
				Throw New ArgumentOutOfRangeException()
			End Try
			returnDate = New DateTime(year, month, day, hour, minute, second, 0)
			returnDate = returnDate.AddTicks(millisec)
			Dim tempTimeSpan As TimeSpan = TimeZone.CurrentTimeZone.GetUtcOffset(returnDate)
			Dim diffInMin As Integer = 0
			Dim diffInMinStrLength As Long = 0
			Dim utcOffset As Long = CType(tempTimeSpan.Ticks / 600000000, Long)
			strTempSubStr = strDmtfDate.Substring(22, 3)
			If strTempSubStr <> "***" Then
				strTempSubStr = strDmtfDate.Substring(21, 4)
				Try
					diffInMin = Int32.Parse(strTempSubStr)
				Catch e As Exception
					Throw New ArgumentOutOfRangeException()
				End Try
				diffInMinStrLength = utcOffset - diffInMin
				returnDate = returnDate.AddMinutes(diffInMinStrLength)
			End If
			Return returnDate
		End Function
	End Class
End Namespace
