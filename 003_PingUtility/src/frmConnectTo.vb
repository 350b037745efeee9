Imports System.Net
Imports System.DirectoryServices

Public Class frmConnectTo

    Public LDAPPath As String

    Private Sub frmConnectTo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any failure leaves both boxes empty.
        Try
            'Declare variables
            Dim dsTest2 As System.DirectoryServices.DirectoryEntry
            ' With no root given, the searcher uses the current domain;
            ' "DC=corp,DC=example,DC=com" becomes "corp.example.com".
            Dim dsTest As System.DirectoryServices.DirectorySearcher = New DirectorySearcher
            'Populate Domain name text box
            Me.txtDomainName.Text = dsTest.SearchRoot.Properties("distinguishedName")(0).Replace("DC=", "").Replace(",", ".")
            dsTest2 = New System.DirectoryServices.DirectoryEntry
            'Populate LDAP path text box
            Me.txtLDAPPath.Text = dsTest.SearchRoot.Path
            dsTest2.Dispose()
            dsTest.SearchRoot.Dispose()
            dsTest.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        ' Index 0 is the domain item and 1 the LDAP item, as btnOK_Click assumes.
        If UltraOptionSet1.CheckedIndex = 0 Then
            txtDomainName.Enabled = True
            txtLDAPPath.Enabled = False
        ElseIf UltraOptionSet1.CheckedIndex = 1 Then
            txtDomainName.Enabled = False
            txtLDAPPath.Enabled = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Connect to LDAP Path if is selected
        If UltraOptionSet1.CheckedIndex = 0 Then
            If txtDomainName.Text = "" Then LDAPPath = "" Else LDAPPath = "LDAP://" & txtDomainName.Text
        Else
            LDAPPath = txtLDAPPath.Text
        End If
        If LDAPPath = "" Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        ' Hiding keeps LDAPPath readable by the caller.
        Me.Hide()
    End Sub

    Private Sub txtDomainName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDomainName.Leave
        'A name without a dot is looked up for its fully qualified name
        If txtDomainName.Text <> "" And InStr(txtDomainName.Text, ".") <= 0 Then
            Dim myEntry As IPHostEntry
            Try
                ' A short name like "corp" becomes the dotted host name DNS returns, e.g.
                ' "corp.example.com"; any lookup failure shows the hint and refocuses the box.
                myEntry = Dns.GetHostByName(txtDomainName.Text)
                Dim domain As String = myEntry.HostName
                'Test if the Hosname has the Fully Qualified Name and if so
                'puts the fully qualified name in the control
                If domain Is Nothing Or InStr(domain, ".") <= 0 Then
                Else
                    txtDomainName.Text = domain
                End If
            Catch ex As Exception
                MsgBox("Please enter a Fully Qualified Name for the Domain." & vbLf & vbCr _
                       & "Exp: subDom.Domain.com", MsgBoxStyle.Information, "FQDN Needed")
                'Select domaintextbox
                txtDomainName.Select()
            End Try
        Else
            ' An empty box, or a dotted name that does not resolve, gets the warning.
            Dim hostEntry As IPHostEntry = Nothing
            Try
                If txtDomainName.Text <> "" Then hostEntry = Dns.GetHostByName(txtDomainName.Text)
            Catch ex As Exception
            End Try
            If hostEntry Is Nothing Then
                MsgBox("Unable to access to the specified Domain. Check your entry or your DNS settings")
                txtDomainName.Select()
            End If
        End If

    End Sub

End Class
