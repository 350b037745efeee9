' Stand-in for System.Management (the .NET WMI client): the enums, option classes, exceptions and the
' DMTF date converter that the programs and their generated WMI wrappers use. Values and messages are
' those of the real library.
Imports System.Globalization

Namespace System.Management

    Public Enum CimType
        SInt16 = 2
        SInt32 = 3
        [String] = 8
        [Boolean] = 11
        [Object] = 13
        UInt8 = 17
        UInt16 = 18
        UInt32 = 19
        SInt64 = 20
        UInt64 = 21
        DateTime = 101
    End Enum

    Public Enum ManagementStatus
        NoError = 0
        NotFound = &H80041002
        NotSupported = &H8004100C
        InvalidNamespace = &H8004100E
        InvalidClass = &H80041010
        InvalidQuery = &H80041017
        ProviderNotCapable = &H80041024
    End Enum

    Public Enum ImpersonationLevel
        Impersonate = 3
    End Enum

    Public Enum AuthenticationLevel
        Unchanged = -1
        PacketPrivacy = 6
    End Enum

    Public Class ConnectionOptions
        Friend PasswordText As String
        Public Property Username As String
        ' Write-only, as in the real class.
        Public WriteOnly Property Password As String
            Set(value As String)
                PasswordText = value
            End Set
        End Property
        Public Property Impersonation As ImpersonationLevel = ImpersonationLevel.Impersonate
        Public Property Authentication As AuthenticationLevel = AuthenticationLevel.Unchanged
        Public Property Timeout As TimeSpan = TimeSpan.MaxValue
        Public Property EnablePrivileges As Boolean
    End Class

    ' Types only: the callers pass them (or Nothing) and set nothing on them.
    Public Class ObjectGetOptions
    End Class

    Public Class PutOptions
    End Class

    Public Class InvokeMethodOptions
    End Class

    Public Class EnumerationOptions
        Public Property EnsureLocatable As Boolean
    End Class

    Public Class ManagementException
        Inherits SystemException

        Private ReadOnly _code As ManagementStatus

        Friend Sub New(code As ManagementStatus)
            MyBase.New(MessageOf(code))
            _code = code
        End Sub

        Public ReadOnly Property ErrorCode As ManagementStatus
            Get
                Return _code
            End Get
        End Property

        ' The WMI error descriptions .NET puts in Message (with their trailing space).
        Private Shared Function MessageOf(code As ManagementStatus) As String
            Select Case code
                Case ManagementStatus.NotFound : Return "Not found "
                Case ManagementStatus.InvalidClass : Return "Invalid class "
                Case ManagementStatus.InvalidQuery : Return "Invalid query "
                Case ManagementStatus.InvalidNamespace : Return "Invalid namespace "
                Case ManagementStatus.NotSupported : Return "Not supported "
                Case Else : Return "Provider is not capable of the attempted operation "
            End Select
        End Function
    End Class

    Public Class CompletedEventArgs
        Inherits EventArgs

        Private ReadOnly _status As ManagementStatus

        Friend Sub New(status As ManagementStatus)
            _status = status
        End Sub

        Public ReadOnly Property Status As ManagementStatus
            Get
                Return _status
            End Get
        End Property
    End Class

    ' DMTF datetime: yyyymmddHHMMSS.mmmmmmsUUU (microseconds, sign and UTC offset in minutes).
    Public NotInheritable Class ManagementDateTimeConverter
        Private Sub New()
        End Sub

        Public Shared Function ToDateTime(dmtfDate As String) As DateTime
            If dmtfDate Is Nothing OrElse dmtfDate.Length <> 25 Then Throw New ArgumentOutOfRangeException("dmtfDate")
            Dim result As DateTime
            Dim offset As Integer
            Try
                Dim min As DateTime = DateTime.MinValue
                Dim y As Integer = Field(dmtfDate, 0, 4, min.Year)
                Dim mo As Integer = Field(dmtfDate, 4, 2, min.Month)
                Dim d As Integer = Field(dmtfDate, 6, 2, min.Day)
                Dim h As Integer = Field(dmtfDate, 8, 2, min.Hour)
                Dim mi As Integer = Field(dmtfDate, 10, 2, min.Minute)
                Dim s As Integer = Field(dmtfDate, 12, 2, min.Second)
                Dim micro As Integer = Field(dmtfDate, 15, 6, 0)
                result = New DateTime(y, mo, d, h, mi, s).AddTicks(micro * 10L)
                If dmtfDate.Substring(22, 3) = "***" Then Return result
                offset = Integer.Parse(dmtfDate.Substring(21, 4), CultureInfo.InvariantCulture)
            Catch ex As Exception
                Throw New ArgumentOutOfRangeException("dmtfDate")
            End Try
            Dim localOffset As Double = TimeZone.CurrentTimeZone.GetUtcOffset(result).TotalMinutes
            Return result.AddMinutes(localOffset - offset)
        End Function

        Public Shared Function ToDmtfDateTime([date] As DateTime) As String
            Dim offset As Long = CLng(TimeZone.CurrentTimeZone.GetUtcOffset([date]).TotalMinutes)
            If Math.Abs(offset) > 999 Then
                [date] = [date].ToUniversalTime()
                offset = 0
            End If
            Dim micro As Long = ([date].Ticks Mod TimeSpan.TicksPerSecond) \ 10
            Return [date].ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture) & "." &
                micro.ToString("000000", CultureInfo.InvariantCulture) &
                If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Field(s As String, start As Integer, length As Integer, whenStars As Integer) As Integer
            Dim part As String = s.Substring(start, length)
            If part = New String("*"c, length) Then Return whenStars
            Return Integer.Parse(part, NumberStyles.None, CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
