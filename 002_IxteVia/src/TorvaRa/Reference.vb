' Client for a SOAP web service that offers Activate and DeActivate operations, each sending a
' machine ID, key and product ID and getting back a ReturnValues. Each operation can run blocking
' through Invoke, or through InvokeAsync, whose completion goes to a cached callback that wraps
' the raw InvokeCompletedEventArgs in a typed event-args object and raises the matching public
' event. The constructor reads the endpoint from the application settings and turns on default
' credentials when that endpoint is localhost on a port of 1024 or higher. The shadowed Url and
' UseDefaultCredentials properties share a flag so that this implicit choice is undone when the
' URL later moves away from such a local endpoint.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TorvaRa
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DrariNorSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class DrariNor
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first ActivateAsync call and reused by every later one.
        ''' </summary>
        Private ActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned on default credentials for a local
        ''' endpoint; true once credentials were chosen on purpose, or when the first URL was not
        ''' local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.IxteVia.My.MySettings.Default.Remote_Install_Utility_localhost_DrariNor
            ' For example, a settings URL with host localhost and port 8080 passes the check, so
            ' default credentials go on and the flag stays false. Any other host or port leaves
            ' the flag true.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. Moving from localhost:8080 to a remote host
                ' drops the credentials the constructor enabled. Moving between two local URLs, or
                ' after an explicit choice, leaves them alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marks the value as chosen by the caller, so the Url setter never overrides it
                ' afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ActivateCompleted As ActivateCompletedEventHandler
        
        '''<remarks/>
        Public Event DeActivateCompleted As DeActivateCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Activate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Activate(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String) As ReturnValues
            ' The parameters are sent in this order; the first result element is the return value.
            ' The cast fails if the response element is not a ReturnValues.
            Dim results() As Object = Me.Invoke("Activate", New Object() {MachineID, Key, ProductID})
            Return CType(results(0),ReturnValues)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String)
            Me.ActivateAsync(MachineID, Key, ProductID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String, ByVal userState As Object)
            If (Me.ActivateOperationCompleted Is Nothing) Then
                Me.ActivateOperationCompleted = AddressOf Me.OnActivateOperationCompleted
            End If
            ' The userState is handed back in the completion event, so a caller can tell
            ' overlapping calls apart or pass the same object to CancelAsync.
            Me.InvokeAsync("Activate", New Object() {MachineID, Key, ProductID}, Me.ActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateOperationCompleted(ByVal arg As Object)
            ' Not applies to the whole Is test, so the event is raised only when it has at least
            ' one handler. ActivateCompletedEvent is the event's hidden delegate field.
            If (Not (Me.ActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateCompleted(Me, New ActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeActivate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeActivate(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String) As ReturnValues
            Dim results() As Object = Me.Invoke("DeActivate", New Object() {MachineID, Key, ProductID})
            Return CType(results(0),ReturnValues)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String)
            Me.DeActivateAsync(MachineID, Key, ProductID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String, ByVal userState As Object)
            ' Same lazy caching as for Activate: one callback per client instance.
            If (Me.DeActivateOperationCompleted Is Nothing) Then
                Me.DeActivateOperationCompleted = AddressOf Me.OnDeActivateOperationCompleted
            End If
            Me.InvokeAsync("DeActivate", New Object() {MachineID, Key, ProductID}, Me.DeActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeActivateOperationCompleted(ByVal arg As Object)
            ' Same handler check as for Activate; with no subscribers the completion is silently
            ' dropped.
            If (Not (Me.DeActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeActivateCompleted(Me, New DeActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local for the credential rules above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty URL counts as not local, so no Uri is built for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw, and the exception is
            ' not caught here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The whole result array is kept, but only its first element is ever read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValues
            Get
                ' Throws the stored error, or an error for a cancelled call, before any result is
                ' read, so Result is only usable on success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReturnValues)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage as ActivateCompletedEventArgs; only index 0 is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnValues
            Get
                ' As for Activate, a failed or cancelled call throws here instead of returning a
                ' value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReturnValues)
            End Get
        End Property
    End Class
    
End Namespace
