Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TorvaRa
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ActivateCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub DeActivateCompletedEventHandler(ByVal sender As Object, ByVal e As DeActivateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ReturnValues
        
        '''<remarks/>
        Activated
        
        '''<remarks/>
        ActivatedLastOne
        
        '''<remarks/>
        InvalidKey
        
        '''<remarks/>
        AlreadyActivated
        
        '''<remarks/>
        DeActivated
        
        '''<remarks/>
        NotActivatedOnThisComputer
        
        '''<remarks/>
        AnErrorOccurred
    End Enum
End Namespace
