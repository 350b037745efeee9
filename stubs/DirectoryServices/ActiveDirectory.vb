' Stand-in for System.DirectoryServices.ActiveDirectory (Domain, Forest, DomainCollection,
' DirectoryContext, DirectoryContextType and the two exceptions they throw): the members the four
' programs call. The current domain, and the forest's only domain, is the one named by DS_DOMAIN
' (stubs/ldap/env.sh); with no DS_DOMAIN the machine is in no domain.

Namespace System.DirectoryServices.ActiveDirectory

    Public Enum DirectoryContextType
        Domain = 0
    End Enum

    Public Class DirectoryContext

        Friend ReadOnly Name As String

        Public Sub New(ByVal contextType As DirectoryContextType, ByVal name As String)
            Me.Name = name
        End Sub

    End Class

    Public Class Domain

        Private ReadOnly _name As String

        Private Sub New(ByVal name As String)
            _name = name
        End Sub

        Public Shared Function GetCurrentDomain() As Domain
            Dim name As String = Ldap.DomainName()
            If name Is Nothing Then Throw New ActiveDirectoryOperationException("Current security context is not associated with an Active Directory domain or forest.")
            Return New Domain(name)
        End Function

        ''' <summary>The current domain, when the context names it by its DNS name, NetBIOS name or
        ''' server (host:port), in any case.</summary>
        Public Shared Function GetDomain(ByVal context As DirectoryContext) As Domain
            If Not Ldap.IsCurrentDomain(context.Name) Then
                Throw New ActiveDirectoryObjectNotFoundException("The specified domain does not exist or cannot be contacted.")
            End If
            Return GetCurrentDomain()
        End Function

        ''' <summary>The domain's DNS name.</summary>
        Public Overrides Function ToString() As String
            Return _name
        End Function

    End Class

    Public Class Forest

        Private ReadOnly _domains As DomainCollection

        Private Sub New(ByVal domains As DomainCollection)
            _domains = domains
        End Sub

        Public Shared Function GetCurrentForest() As Forest
            Return New Forest(New DomainCollection(Domain.GetCurrentDomain()))
        End Function

        Public ReadOnly Property Domains() As DomainCollection
            Get
                Return _domains
            End Get
        End Property

    End Class

    Public Class DomainCollection
        Inherits ReadOnlyCollectionBase

        Friend Sub New(ByVal ParamArray domains As Domain())
            InnerList.AddRange(domains)
        End Sub

    End Class

    Public Class ActiveDirectoryOperationException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

    End Class

    Public Class ActiveDirectoryObjectNotFoundException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

    End Class

End Namespace
