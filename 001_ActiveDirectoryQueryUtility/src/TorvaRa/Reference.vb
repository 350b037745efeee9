Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TorvaRa
    
    ''' <summary>
    ''' SOAP client for a remote service with two operations, Activate and DeActivate, each taking a
    ''' machine ID, key and product ID and answering with a ReturnValues member. The plain methods
    ''' block until the reply arrives, while the Async overloads return at once and report through
    ''' the matching Completed event. The Url and UseDefaultCredentials properties work together
    ''' through one private flag that records who chose the credentials setting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DrariNorSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class DrariNor
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion delegate for asynchronous Activate calls, created on first use and
        ''' pointing at OnActivateOperationCompleted.
        ''' </summary>
        Private ActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Written by the constructor and the UseDefaultCredentials setter, read only by the Url
        ''' setter; True means the credentials setting must survive URL changes.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The URL comes from application settings and is assigned through the shadowed setter
            ' below. It is then parsed by the check that follows, so a relative or malformed
            ' settings value makes construction throw.
            Me.Url = My.MySettings.Default.Active_Directory_Query_Utility_TorvaRa_DrariNor
            ' Default credentials switched on here count as automatic, so the Url setter may
            ' switch them off again; any other URL marks the choice as explicit.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which marks the choice as
                ' explicit, so the next line must run after it to reset the flag.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, so this logic runs only when the object is used through a DrariNor
        ''' reference; setting Url through a base-class reference skips the credentials check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when they were switched on automatically
                ' for a local service and the new URL is not local. An explicit choice is never
                ' overridden.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is replaced only after the check, because the check needs the old
                ' URL.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows: assignments through a base-class reference do not set the explicit flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the setting as explicit, so
                ' later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from OnActivateOperationCompleted on the thread or context that InvokeAsync uses
        ''' for its callback.
        ''' </summary>
        Public Event ActivateCompleted As ActivateCompletedEventHandler
        
        Public Event DeActivateCompleted As DeActivateCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Activate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Activate(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String) As ReturnValues
            ' Arguments are sent by position, so the order MachineID, Key, ProductID must match
            ' the service operation. The return value is element 0.
            Dim results() As Object = Me.Invoke("Activate", New Object() {MachineID, Key, ProductID})
            ' A SOAP fault or transport error surfaces as an exception from Invoke, so reaching
            ' this cast means the service returned a value.
            Return CType(results(0),ReturnValues)
        End Function
        
        Public Overloads Sub ActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String)
            Me.ActivateAsync(MachineID, Key, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub ActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String, ByVal userState As Object)
            ' The callback delegate is created once and reused for every later asynchronous call.
            If (Me.ActivateOperationCompleted Is Nothing) Then
                Me.ActivateOperationCompleted = AddressOf Me.OnActivateOperationCompleted
            End If
            ' The userState travels with the call to the completion event and is the key
            ' CancelAsync uses to find this call.
            Me.InvokeAsync("Activate", New Object() {MachineID, Key, ProductID}, Me.ActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateOperationCompleted(ByVal arg As Object)
            ' With no handler attached the completion is dropped, including any error it carries.
            If (Not (Me.ActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is passed on, and the event argument's Result property
                ' reads element 0 from it.
                RaiseEvent ActivateCompleted(Me, New ActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeActivate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeActivate(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String) As ReturnValues
            ' Same argument order and single return element as Activate, sent under the DeActivate
            ' action.
            Dim results() As Object = Me.Invoke("DeActivate", New Object() {MachineID, Key, ProductID})
            Return CType(results(0),ReturnValues)
        End Function
        
        Public Overloads Sub DeActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String)
            Me.DeActivateAsync(MachineID, Key, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub DeActivateAsync(ByVal MachineID As String, ByVal Key As String, ByVal ProductID As String, ByVal userState As Object)
            ' Same lazy one-time creation of the callback delegate as in ActivateAsync.
            If (Me.DeActivateOperationCompleted Is Nothing) Then
                Me.DeActivateOperationCompleted = AddressOf Me.OnDeActivateOperationCompleted
            End If
            Me.InvokeAsync("DeActivate", New Object() {MachineID, Key, ProductID}, Me.DeActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeActivateOperationCompleted(ByVal arg As Object)
            ' An unhandled completion is dropped here, the same as for Activate.
            If (Not (Me.DeActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeActivateCompleted(Me, New DeActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending asynchronous call started with the same userState. Its Completed event
        ''' still fires with Cancelled set, and reading Result then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A null or empty URL is not local. A relative or malformed URL makes the Uri constructor
        ''' throw instead of returning False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Signature handlers need to subscribe to DrariNor.ActivateCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ActivateCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the call, holding the ReturnValues reply at index 0 when the call
        ''' succeeded.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as OnActivateOperationCompleted, builds
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReturnValues
            Get
                ' Throws if the call failed or was cancelled, so results are read only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReturnValues)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Signature handlers need to subscribe to DrariNor.DeActivateCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub DeActivateCompletedEventHandler(ByVal sender As Object, ByVal e As DeActivateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the DeActivate call, holding the ReturnValues reply at index 0 when the
        ''' call succeeded.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as OnDeActivateOperationCompleted, builds
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReturnValues
            Get
                ' Throws if the call failed or was cancelled, so results are read only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReturnValues)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply codes shared by both operations. The XML serializer reads and writes them by member
    ''' name, so the names must match the service's text exactly. Their numeric values are simply
    ''' declaration order, starting at 0 for Activated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ReturnValues
        
        Activated
        
        ''' <summary>
        ''' A successful activation that the service reports separately from plain Activated, so
        ''' callers checking for success should accept both.
        ''' </summary>
        ActivatedLastOne
        
        InvalidKey
        
        AlreadyActivated
        
        ''' <summary>
        ''' The success code for DeActivate, while the activation codes above are the Activate
        ''' replies.
        ''' </summary>
        DeActivated
        
        NotActivatedOnThisComputer
        
        ''' <summary>
        ''' Service-side failure reported as an ordinary reply value rather than a fault. Callers
        ''' must test for it as well as catching exceptions from Invoke.
        ''' </summary>
        AnErrorOccurred
    End Enum
End Namespace
