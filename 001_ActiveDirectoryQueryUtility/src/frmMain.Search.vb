Imports System.DirectoryServices
Imports System.IO
Imports Infragistics.Win

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Handles"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If ddLookIn.Value = "Browse" Or ddLookIn.Value = Nothing Or ddLookIn.Value = "" Then
            MessageBox.Show("Please enter a location to search", "Location not specified", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        If ddFind.Value = 15 AndAlso txtWhereProperty.Text = "" Then
            MessageBox.Show("Please enter a property to query", "Property to Query", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        If tabConSearches.Tabs.Count < 2 Then
            NewQuery()
        Else
            MsgBox("Trial version is limited to 50 systems and 2 results tabs. Please close one before starting another query")
        End If

    End Sub


    Private Sub ddLookIn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddLookIn.ValueChanged

    End Sub

    Private Sub ddValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddValue.ValueChanged
        If ddValue.Value = 0 Then 'Show single Textbox
            grdValues.Visible = False
            btnImport.Visible = False
            btnClearValues.Visible = False
            txtValue.Visible = True
        Else 'Show Grid
            grdValues.Visible = True
            btnImport.Visible = True
            btnClearValues.Visible = True
            txtValue.Visible = False
        End If
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If ofd1.ShowDialog = DialogResult.OK AndAlso ofd1.FileName.Length > 0 Then
            ImportFile(ofd1.FileName)
        End If
    End Sub


    Private Sub btnClearValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearValues.Click
        dsValues.Tables("Values").Rows.Clear()
    End Sub

    Private Sub btnSelectProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectProp.Click
        ToolMan1.ShowPopup("Props", btnSelectProp)
    End Sub

    Private Sub lblHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelp.Click
        LaunchHelp()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim frmAD As New frmADExplorer(ADObjectCategory.Container, -1)
        frmAD.StartingPath = ddLookIn.Value
        If frmAD.ShowDialog = Windows.Forms.DialogResult.OK Then
            LDAPPath = frmAD.CurrentPath
            Dim icon1 As Image = frmAD.treeAD.SelectedNodes(0).LeftImages(0)
            UserName = frmAD.UserName
            Password = frmAD.Password
            frmAD.Close()
            Dim Obj As DirectoryEntry
            If UserName <> "" Then
                Obj = New DirectoryEntry(LDAPPath, UserName, Password)
            Else
                Obj = New DirectoryEntry(LDAPPath)
            End If

            Dim vlItem As ValueListItem = Nothing
            For Each item As ValueListItem In ddLookIn.Items
                If item.DataValue = LDAPPath Then
                    vlItem = item
                    Exit For
                End If
            Next
            If vlItem Is Nothing Then
                Dim newItem As ValueListItem = ddLookIn.Items.Add(LDAPPath, Obj.Properties("name")(0))
                newItem.Appearance.Image = icon1
                ddLookIn.SelectedItem = newItem
            Else
                ddLookIn.SelectedItem = vlItem
            End If
        End If
    End Sub

#End Region


#Region "Searching"
    Private Function NewQuery()
        Dim category As ADObjectCategory = ddFind.Value
        Dim ent As DirectoryEntry
        If UserName = "" Then
            ent = New DirectoryEntry(ddLookIn.Value)
        Else
            ent = New DirectoryEntry(ddLookIn.Value, UserName, Password)
        End If
        Dim filter As String = "*"
        Dim search As New DirectorySearcher(ent)
        search.PageSize = 1000
        Dim value As String
        Dim state As String
        Dim AdvSearchProp As String
        Select Case category
            Case ADObjectCategory.Computer
                filter = txtComputerName.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                state = IIf(ddComputerStatus.Text = "Any", "", " (" & ddComputerStatus.Text & ")")
                value = ddComputerRoles.Text
                If value = "Any" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(name=" & filter & "))"
                ElseIf value = "Workstation" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(!isCriticalSystemObject=TRUE)(!operatingSystem=*Server*)(name=" & filter & "))"
                ElseIf value = "Workstation or Member Server" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(!isCriticalSystemObject=TRUE)(name=" & filter & "))"
                ElseIf value = "Member Server" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(!isCriticalSystemObject=TRUE)(operatingSystem=*Server*)(name=" & filter & "))"
                ElseIf value = "Member Server or Domain Controller" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(operatingSystem=*Server*)(name=" & filter & "))"
                ElseIf value = "Domain Controller" Then
                    search.Filter = "(&(objectClass=computer)" & IIf(ddComputerStatus.Value = "Active", "(!userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & IIf(ddComputerStatus.Value = "Disabled", "(userAccountControl:1.2.840.113556.1.4.803:=2)", Nothing) & "(isCriticalSystemObject=TRUE)(name=" & filter & "))"
                End If
            Case ADObjectCategory.Person
                filter = txtUserName.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                state = IIf(ddUserStatus.Text = "Any", "", " (" & ddUserStatus.Text & ")")

                Select Case ddUserStatus.Text
                    Case "Any"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Locked"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(userAccountControl:1.2.840.113556.1.4.803:=16)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Not Locked"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(!userAccountControl:1.2.840.113556.1.4.803:=16)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Disabled"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(userAccountControl:1.2.840.113556.1.4.803:=2)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Active"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(!userAccountControl:1.2.840.113556.1.4.803:=2)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Password Expired"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(userAccountControl:1.2.840.113556.1.4.803:=8388608)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                    Case "Password Never Expires"
                        search.Filter = "(&(objectClass=person)(!objectClass=computer)(userAccountControl:1.2.840.113556.1.4.803:=65536)(" & "|" & "(name=" & filter & ")" & "(sAMAccountName=" & filter & ")" & "))"
                End Select
            Case ADObjectCategory.OrganizationalUnit
                filter = txtOUName.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                search.Filter = "(&(objectClass=organizationalUnit)(name=" & filter & "))"
            Case ADObjectCategory.GlobalGroup, ADObjectCategory.LocalGroup, ADObjectCategory.Group
                filter = txtGroupName.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                search.Filter = "(&(objectClass=group)(name=" & filter & "))"
            Case ADObjectCategory.PrintQueue
                filter = txtPrinterName.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                search.Filter = "(&(objectClass=PrintQueue)(printerName=" & filter & "))"
            Case ADObjectCategory.Other
                search.PropertiesToLoad.Clear()
                filter = txtAllItems.Text.Replace("%", "*")
                If filter = "" Then filter = "*"
                search.Filter = "(name=" & filter & ")"
            Case ADObjectCategory.ServerDisabled
                Dim advCategory As ADObjectCategory = ddAdvFind.Value
                Select Case advCategory
                    Case ADObjectCategory.GlobalGroup, ADObjectCategory.LocalGroup, ADObjectCategory.Group
                        search.Filter = "(&(objectClass=group)"
                    Case ADObjectCategory.Person
                        search.Filter = "(&(objectClass=person)"
                        search.Filter = search.Filter & "(!objectClass=computer)"
                    Case ADObjectCategory.Computer
                        search.Filter = "(&(objectClass=computer)"
                    Case ADObjectCategory.Server
                        search.Filter = "(&(objectClass=computer)(operatingSystem=*Server*)"
                    Case ADObjectCategory.DomainController
                        search.Filter = "(&(objectClass=computer)(operatingSystem=*Server*)(isCriticalSystemObject=TRUE)"
                    Case ADObjectCategory.Other
                        search.Filter = "(&"
                    Case Else
                        search.Filter = "(&(objectClass=" & advCategory.ToString & ")"
                End Select
                AdvSearchProp = txtWhereProperty.Text.Trim
                If ddValue.Value = 0 Then
                    search.Filter = search.Filter & "(" & IIf(ddModifier.Value = ModifierType.NotEqual AndAlso txtValue.Text <> "", "!", Nothing) & AdvSearchProp & ModValueToString(txtValue.Text, ddModifier.Value) & ")"
                Else
                    search.Filter = search.Filter & "(|"
                    For Each row As DataRow In dsValues.Tables("Values").Rows
                        search.Filter = search.Filter & "(" & IIf(ddModifier.Value = ModifierType.NotEqual AndAlso row("Value") <> "", "!", Nothing) & AdvSearchProp & ModValueToString(row("Value"), ddModifier.Value) & ")"
                    Next
                    search.Filter = search.Filter & ")"
                End If
                search.Filter = search.Filter & ")"
        End Select
        Cursor.Current = Cursors.WaitCursor
        Dim randomTabName As New Random
        Dim sTab As Infragistics.Win.UltraWinTabControl.UltraTab = tabConSearches.Tabs.Add(randomTabName.Next, IIf(category = ADObjectCategory.ServerDisabled, ddAdvFind.Text, ddFind.Text) & " " & IIf(category <> ADObjectCategory.ServerDisabled, "Name", txtWhereProperty.Text) & " " & IIf(category <> ADObjectCategory.ServerDisabled, "=", ddModifier.Text) & " " & IIf(category <> ADObjectCategory.ServerDisabled, filter, txtValue.Text) & state & IIf(ddProps.SelectedIndex = 1, " (All Properties)", Nothing))
        Dim newSearch As New Searcher
        With newSearch
            .mySearcher = search
            .myTab = sTab
            .FindWhat = IIf(category = ADObjectCategory.ServerDisabled, ddAdvFind.Value, category)
            .Dock = DockStyle.Fill
            .IsAdvancedSearch = IIf(category = ADObjectCategory.ServerDisabled, True, False)
            .AllProps = IIf(ddProps.SelectedIndex = 1, True, False)
            If category = ADObjectCategory.ServerDisabled Then .AdvSearchProp = AdvSearchProp
        End With
        AddHandler newSearch.DisposingSearcher, AddressOf HandlesDisposingSearcher
        sTab.TabPage.Controls.Add(newSearch)
        sTab.Selected = True

    End Function

    Private Sub HandlesDisposingSearcher(ByVal tab As Infragistics.Win.UltraWinTabControl.UltraTab, ByVal search As Searcher)
        Try
            tab.Visible = False
            search.Dispose()
            tabConSearches.Tabs.Remove(tab)
        Catch ex As Exception

        End Try
    End Sub

    Private Function ModValueToString(ByVal value As String, ByVal modifier As ModifierType) As String
        If value = "" Then Return "=*"
        Select Case modifier
            Case ModifierType.Equals
                Return "=" & value
            Case ModifierType.Contains
                Return "=*" & value & "*"
            Case ModifierType.EndsWith
                Return "=*" & value
            Case ModifierType.NotEqual
                Return "=" & value
            Case ModifierType.StartsWith
                Return "=" & value & "*"
        End Select
    End Function

#End Region

#Region "Reading File"

    Private Sub ImportFile(ByVal FileToImport As String)
        Dim oRead As System.IO.StreamReader
        Dim inputline As String
        oRead = File.OpenText(FileToImport)
        inputline = oRead.ReadLine()

        Do Until inputline Is Nothing
            inputline = inputline.Trim()
            If inputline.Length > 0 Then
                Dim row As DataRow = dsValues.Tables("Values").NewRow
                row("Value") = inputline
                dsValues.Tables("Values").Rows.Add(row)
            End If
            inputline = oRead.ReadLine()
        Loop
        oRead.Close()
    End Sub

    Public Function CountLines(ByVal strFilePath As String) As Integer
        Dim oRead As System.IO.StreamReader
        Dim inputline As String
        Dim intCount As Integer

        oRead = File.OpenText(strFilePath)
        intCount = 0
        inputline = oRead.ReadLine()

        Do Until inputline Is Nothing
            If inputline.Trim.Length <> 0 Then intCount += 1
            inputline = oRead.ReadLine()
        Loop
        oRead.Close()

        Return intCount
    End Function

#End Region

#Region "Help"

    Private Sub LaunchHelp()
        Try
            Process.Start(HelpFile)
        Catch ex As Exception
            WriteToEventLog("Unable to launch help file " & HelpFile & ": " & ex.Message, , EventLogEntryType.Error)
        End Try
    End Sub

    Public Function WriteToEventLog(ByVal Entry As String, Optional ByVal AppName As String = "Remote Software Installation Utility", Optional ByVal EventType As EventLogEntryType = EventLogEntryType.Error, Optional ByVal LogName As String = "Application") As Boolean
        Dim objEventLog As New EventLog()

        Try
            'Register the App as an Event Source
            If Not EventLog.SourceExists(AppName) Then
                EventLog.CreateEventSource(AppName, LogName)
            End If

            objEventLog.Source = AppName

            'WriteEntry is overloaded; this is one
            'of the simpler versions
            objEventLog.WriteEntry(Entry, EventType)

            Return True
        Catch Ex As Exception
            Return False
        End Try
    End Function


#End Region

End Class
