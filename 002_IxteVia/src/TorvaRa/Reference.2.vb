' Declares client-side types for a web service's activation calls: the result codes those calls
' return, and the handler signatures raised when asynchronous Activate and DeActivate calls
' complete.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TorvaRa
    
    ''' <summary>
    ''' XML serialization maps these values by member name, so the names must match the service's
    ''' schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ReturnValues
        
        ''' <summary>
        ''' Zero is the enum's default, so an unassigned ReturnValues reads as Activated.
        ''' </summary>
        Activated = 0
        
        ActivatedLastOne = 1
        
        InvalidKey = 2
        
        AlreadyActivated = 3
        
        DeActivated = 4
        
        NotActivatedOnThisComputer = 5
        
        AnErrorOccurred = 6
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ActivateCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub DeActivateCompletedEventHandler(ByVal sender As Object, ByVal e As DeActivateCompletedEventArgs)
    
End Namespace
