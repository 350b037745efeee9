' Lets the user choose a directory target, either a domain from the current forest or a typed LDAP
' path, and exposes it in the public LDAPPath field. Load fills and preselects the domain list,
' and leaving the list checks the name through DNS. OK builds LDAPPath from the chosen option and
' hides the form without closing it, so the caller can read LDAPPath and DialogResult afterwards.
Imports System.DirectoryServices.ActiveDirectory
Imports System.Net
Public Class frmConnectTo
    Public LDAPPath As String
    Private Sub frmConnectTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDomainNames()
    End Sub

    Private Sub PopulateDomainNames()
        For Each Domain As Domain In Forest.GetCurrentForest().Domains
            ddDomainNames.Items.Add(Domain.ToString(), Domain.ToString())
        Next
        ' Preselects the current domain, even if the user never opens the list.
        ddDomainNames.Text = Domain.GetCurrentDomain.ToString
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If UltraOptionSet1.CheckedIndex = 0 Then ' "Fully Qualified Domain Name"
            If ddDomainNames.Text = "" Then LDAPPath = "" Else LDAPPath = "LDAP://" & ddDomainNames.Text
        Else ' "LDAP Path"
            LDAPPath = txtLDAPPath.Text
        End If
        ' An empty result is reported to the caller as Cancel rather than OK.
        If LDAPPath = "" Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else : DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Hide()
    End Sub

    Private Sub ddDomainNames_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddDomainNames.Leave
        ' A name without a dot is treated as a short name and expanded through DNS to a dotted
        ' host name.
        If ddDomainNames.Text <> "" And InStr(ddDomainNames.Text, ".") <= 0 Then
            Try
                Dim domainName As String
                domainName = Dns.GetHostEntry(ddDomainNames.Text).HostName
                ' If the resolved name still has no dot, the typed text is left unchanged.
                If domainName Is Nothing Or InStr(domainName, ".") <= 0 Then
                    Exit Sub
                End If
                ddDomainNames.Text = domainName

            Catch ex As Exception
                MsgBox("Please enter a Fully Qualified Name for the Domain." & vbLf & vbCr & "Exp: subDom.Domain.com", MsgBoxStyle.Information, "FQDN Needed")
                ddDomainNames.Select()
            End Try
        Else
            ' A dotted name is only checked to see that it resolves; empty text also leaves
            ' hostEntry as Nothing and shows the message.
            Dim hostEntry As IPHostEntry = Nothing
            Try
                If ddDomainNames.Text <> "" Then hostEntry = Dns.GetHostEntry(ddDomainNames.Text)
            Catch ex As Exception
            End Try
            If hostEntry Is Nothing Then
                MsgBox("Unable to access to the specified Domain. Check your entry or your DNS settings")
                ddDomainNames.Select()

            End If

        End If
    End Sub

    Private Sub ddDomainNames_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddDomainNames.ValueChanged
        ' btnOK_Click rebuilds LDAPPath, so this value is overwritten when OK is pressed.
        LDAPPath = "LDAP://" & ddDomainNames.Value
    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        ' Indices other than 0 and 1 leave both inputs as they were.
        If UltraOptionSet1.CheckedIndex = 0 Then ' "Fully Qualified Domain Name"
            ddDomainNames.Enabled = True
            txtLDAPPath.Enabled = False
        ElseIf UltraOptionSet1.CheckedIndex = 1 Then 'LDAP path
            ddDomainNames.Enabled = False
            txtLDAPPath.Enabled = True
        End If

    End Sub
End Class
