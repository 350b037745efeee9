' Drives the form's Active Directory tree view: it loads a container's children on demand, turns
' each child into a tree node with an icon, and answers context menu commands (refresh, count,
' export, connect, properties, copy name). GetChildEntries binds to a path, filters and enumerates
' its children, and calls AddNode for each one; treeAD_BeforeActivate and the Refresh command call
' it again for the node in question. State shared across the form includes CurrentNode (the node
' last under the mouse, which the menu commands act on), CurrentPath, the UserName/Password pair
' set by Connect To, and the _LimitResultsTo/_LimitChildrenTo options set by the Advanced Search
' controls. Each node's Tag holds an ADProps record whose Enumerated flag ensures children load
' only the first time a node is activated.
Imports System.DirectoryServices
Imports Active_Directory_Query_Utility.basProperties
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Form Load / Init "
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Loading the top level shares this Try with the domain lookup, so if the current domain
        ' can't be resolved (for example on a machine outside a domain), the Root text and the
        ' initial load are both skipped silently and the tree stays empty.
        Try
            treeAD.GetNodeByKey("Root").Text = "Root (" & _
            System.DirectoryServices.ActiveDirectory.Domain.GetCurrentDomain.ToString & ")"
            ' An empty path makes GetChildEntries build a DirectoryEntry with no path, and with no
            ' ParentNode the results land directly under Root.
            GetChildEntries("")
        Catch ex As Exception

        End Try

        PopulateLookIn()

        ' Item images in these dropdowns are kept at their own size instead of being scaled to the
        ' row height.
        ddFind.Items.ValueList.ScaleItemImage = Infragistics.Win.ScaleImage.No
        ddLookIn.Items.ValueList.ScaleItemImage = Infragistics.Win.ScaleImage.No
        ddProps.Items.ValueList.ScaleItemImage = Infragistics.Win.ScaleImage.No
        ddObjectLimit.Items.ValueList.ScaleItemImage = Infragistics.Win.ScaleImage.No
        ddAdvFind.Items.ValueList.ScaleItemImage = Infragistics.Win.ScaleImage.No

    End Sub
    Private Sub PopulateLookIn()
        Try
            ' The item's data value is the LDAP path and its display text is the bare domain name;
            ' any failure leaves the Look In list empty.
            Dim lookInItem As Infragistics.Win.ValueListItem = ddLookIn.Items.Add("LDAP://" & System.DirectoryServices.ActiveDirectory.Domain.GetCurrentDomain.ToString, System.DirectoryServices.ActiveDirectory.Domain.GetCurrentDomain.ToString)
            With lookInItem
                .Appearance.Image = imgObjects.Images(9)
                ddLookIn.SelectedItem = lookInItem
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ddFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddFind.ValueChanged
        Try
            ' Dropdown entries and tabs in tabCon2 are matched by position: picking entry 1 shows
            ' and selects the second tab and hides every other tab. An index with no tab throws,
            ' and the Catch leaves the tabs unchanged.
            Dim tabOn As UltraTab = tabCon2.Tabs(ddFind.SelectedIndex)

            For Each tab As UltraTab In tabCon2.Tabs

                If tab Is tabOn Then
                    tab.Visible = True
                    tab.Selected = True
                Else
                    tab.Visible = False
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " AD Loading / Manipulation "
    ''' <summary>
    ''' Enumerates the children of adspath and adds one node each under ParentNode, or under Root
    ''' when none is given. Stored credentials are used only when a path is given and UserName is
    ''' not empty. Every failure is swallowed, so the caller just sees fewer or no nodes.
    ''' </summary>
    Public Sub GetChildEntries(ByVal adspath As String, Optional ByVal ParentNode As UltraTreeNode = Nothing)
        ' CurrentChildren gathers only this call's entries; AddNode appends to it.
        CurrentChildren.Clear()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            If adspath.Length > 0 AndAlso UserName.Length > 0 Then
                entry = New DirectoryEntry(adspath, UserName, Password)
            ElseIf adspath.Length > 0 Then
                entry = New DirectoryEntry(adspath)
            Else
                entry = New DirectoryEntry
            End If

            Dim intChildCount As Integer = 0
            Dim adInheritedSchema As SchemaNameCollection = entry.Children.SchemaFilter

            ' Picks which schema classes are enumerated. For Person, for example, the names become
            ' OrganizationalUnit, Container and Person, so containers stay visible and the user
            ' can still drill down to people. OrganizationalUnit alone adds only itself, Container
            ' adds both container types, and Other adds nothing, so every class comes back.
            If _LimitResultsTo <> ADObjectCategory.Other AndAlso _
                Not (_LimitResultsTo = ADObjectCategory.OrganizationalUnit Or _
                _LimitResultsTo = ADObjectCategory.Container) Then
                adInheritedSchema.Add("OrganizationalUnit")
                adInheritedSchema.Add("Container")
                ' The enum member's name is used as the schema class name, so member names must
                ' match directory class names.
                adInheritedSchema.Add(_LimitResultsTo.ToString)
            ElseIf _LimitResultsTo = ADObjectCategory.OrganizationalUnit Then
                adInheritedSchema.Add("OrganizationalUnit")
            ElseIf _LimitResultsTo = ADObjectCategory.Container Then
                adInheritedSchema.Add("OrganizationalUnit")
                adInheritedSchema.Add("Container")
            End If

            entry.Children.SchemaFilter.AddRange(adInheritedSchema)
            Dim tickDebug As Integer = Environment.TickCount

            ' Time budget in milliseconds, measured from tickDebug. Once it runs out, or once
            ' _LimitChildrenTo entries have been counted, each further child goes to the Else
            ' branch instead of being added.
            Dim intBreakMS As Integer = 20000
            For Each adEntry As DirectoryEntry In entry.Children
                ' A _LimitChildrenTo of -1 means no limit. Skipped computers still raise
                ' intChildCount, so a limit of 500 stops after 500 children have been looked at,
                ' not 500 nodes.
                If Environment.TickCount < tickDebug + intBreakMS AndAlso _
                    (_LimitChildrenTo = -1 Or intChildCount < _LimitChildrenTo) Then

                    ' skip computers
                    If _LimitResultsTo = ADObjectCategory.Person Then
                        ' Computer objects inherit from the user and person classes, so they come
                        ' back from a Person schema filter. They are dropped by looking for
                        ' "computer" in their objectCategory.
                        If Not (adEntry.Properties("objectCategory")(0).ToLower.Contains("computer")) Then
                            AddNode(adEntry, ParentNode)
                        End If
                    Else

                        AddNode(adEntry, ParentNode)
                    End If
                    intChildCount += 1
                Else
                    ' Reaching the child limit ends the loop silently; only running out of time
                    ' leads to the prompt.
                    If _LimitChildrenTo <> -1 AndAlso _LimitChildrenTo <= intChildCount Then
                        Exit For
                    End If

                    ' The prompt defaults to No, so pressing Enter stops the enumeration and keeps
                    ' the nodes added so far.
                    If MessageBox.Show("The enumeration of objects is taking longer than expected" & vbLf & vbCr & _
                                       vbLf & vbCr & "Would you like to continue the process?", "Continue Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit For
                    End If

                    ' After the user chooses to continue, the budget becomes 100,000,000 ms (about
                    ' 27.8 hours), so the prompt does not come back during this enumeration.
                    intBreakMS = 100000000
                End If
            Next
        Catch ex As Exception

        End Try
        ' Runs after the Try whether it succeeded or not, so the cursor is reset and the target
        ' node is expanded even after a failed bind.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        If ParentNode IsNot Nothing Then
            ParentNode.Expanded = True
        Else
            treeAD.GetNodeByKey("Root").Expanded = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a tree node for one directory entry. The node's key is the entry's ADsPath, its text
    ''' is the stripped name, and its Tag is an ADProps record. Its icon depends on the object
    ''' category, with further checks for computers, groups and people.
    ''' </summary>
    Public Sub AddNode(ByVal adEntry As System.DirectoryServices.DirectoryEntry, _
                       Optional ByVal ParentNode As UltraTreeNode = Nothing)
        ' DoEvents here and at the end lets the tree repaint between nodes during a long
        ' enumeration.
        System.Windows.Forms.Application.DoEvents()

        ' objectCategory holds a distinguished name. For example
        ' "CN=Organizational-Unit,CN=Schema,..." becomes "OrganizationalUnit,Schema,..." after
        ' removing "CN=" and hyphens, and element 0, "OrganizationalUnit", is the candidate enum
        ' name.
        Dim strOC() As String = CStr(adEntry.Properties("objectCategory")(0)).Replace("CN=", "").Replace("-", "").Split(","c)

        Dim objADCategory As ADObjectCategory = ADObjectCategory.Other
        Try
            ' A category with no matching ADObjectCategory member makes Parse throw, and the
            ' object stays Other, which takes the Case Else icon.
            objADCategory = CType([Enum].Parse(GetType(ADObjectCategory), strOC(0)), ADObjectCategory)
        Catch ex As Exception

        End Try
        Dim myData As New ADProps
        myData.ADPath = adEntry.Path
        ' Strips the naming prefix, so "OU=Sales" shows as "Sales".
        myData.Name = adEntry.Name.Replace("CN=", "").Replace("OU=", "").Replace("DC=", "")
        myData.Entry = adEntry
        myData.TypeOfObject = objADCategory
        ' False makes treeAD_BeforeActivate load this node's children the first time it is
        ' activated.
        myData.Enumerated = False     'lets us know if its properties and child objects have been collected...

        CurrentChildren.Add(myData.Entry)

        ' determine image to display based off of objectClass
        Dim tn As New UltraTreeNode(myData.ADPath, myData.Name)

        tn.Tag = myData
        Select Case myData.TypeOfObject
            Case ADObjectCategory.OrganizationalUnit
                tn.LeftImages.Add(imgObjects.Images(1))

            Case ADObjectCategory.Computer
                Try
                    ' InStr returns 0 when "Server" is missing and its 1-based position otherwise,
                    ' so any match counts as true. Computers then split into critical server
                    ' objects, other servers and everything else, each with a separate image for
                    ' disabled accounts.
                    If InStr(CStr(adEntry.Properties("operatingSystem")(0)), "Server") Then
                        If CBool(adEntry.Properties("isCriticalSystemObject")(0)) Then
                            Try
                                ' AccountDisabled is read through ADSI. If it can't be read, the
                                ' enabled image of the same kind is used.
                                If CBool(adEntry.InvokeGet("AccountDisabled")) Then
                                    tn.LeftImages.Add(imgObjects.Images(14))
                                Else
                                    tn.LeftImages.Add(imgObjects.Images(2))
                                End If
                            Catch ex As Exception
                                tn.LeftImages.Add(imgObjects.Images(2))
                            End Try
                        Else
                            Try
                                If CBool(adEntry.InvokeGet("AccountDisabled")) Then
                                    tn.LeftImages.Add(imgObjects.Images(13))
                                Else
                                    tn.LeftImages.Add(imgObjects.Images(3))
                                End If
                            Catch ex As Exception
                                tn.LeftImages.Add(imgObjects.Images(3))
                            End Try
                        End If
                    Else
                        Try
                            If CBool(adEntry.InvokeGet("AccountDisabled")) Then
                                tn.LeftImages.Add(imgObjects.Images(12))
                            Else
                                tn.LeftImages.Add(imgObjects.Images(4))
                            End If
                        Catch ex As Exception
                            tn.LeftImages.Add(imgObjects.Images(4))
                        End Try
                    End If
                Catch ex As Exception
                    ' If operatingSystem or isCriticalSystemObject is missing, the plain computer
                    ' image is used.
                    tn.LeftImages.Add(imgObjects.Images(4))
                End Try

            Case ADObjectCategory.Group
                Try
                    ' groupType values are compared as text: three values share one image, two
                    ' share another, and any other value or a missing attribute gets the third.
                    If (adEntry.Properties("groupType")(0) = "-2147483646") Or _
                                (adEntry.Properties("groupType")(0) = "2") Or _
                                (adEntry.Properties("groupType")(0) = "8") Then
                        tn.LeftImages.Add(imgObjects.Images(5))
                    ElseIf (adEntry.Properties("groupType")(0) = "-2147483644") Or _
                                (adEntry.Properties("groupType")(0) = "4") Then
                        tn.LeftImages.Add(imgObjects.Images(6))
                    Else
                        tn.LeftImages.Add(imgObjects.Images(7))
                    End If
                Catch ex As Exception
                    tn.LeftImages.Add(imgObjects.Images(7))
                End Try

            Case ADObjectCategory.Person
                Try
                    ' People get separate images for disabled and enabled accounts; if the flag
                    ' can't be read, the enabled image is used.
                    If CBool(adEntry.InvokeGet("AccountDisabled")) Then
                        tn.LeftImages.Add(imgObjects.Images(11))
                    Else
                        tn.LeftImages.Add(imgObjects.Images(8))
                    End If
                Catch ex As Exception
                    tn.LeftImages.Add(imgObjects.Images(8))
                End Try

            Case ADObjectCategory.PrintQueue
                tn.LeftImages.Add(imgObjects.Images(10))

            Case Else
                tn.LeftImages.Add(imgObjects.Images(0))

        End Select

        ' With no parent, the node goes under Root, which GetChildEntries does for the top-level
        ' load.
        If ParentNode Is Nothing Then
            treeAD.GetNodeByKey("Root").Nodes.Add(tn)
        Else
            ParentNode.Nodes.Add(tn)
        End If

        ' force the tree to draw. begin/endUpdate methods do not work here
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub treeAD_BeforeActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles treeAD.BeforeActivate
        Try

            ' get node and node tag
            Dim myData As ADProps = CType(e.TreeNode.Tag, ADProps)

            ' Nodes whose Tag has no path, or isn't an ADProps, are left alone; a failed cast is
            ' swallowed by the Catch.
            If myData.ADPath IsNot Nothing Then
                If Not myData.Enumerated Then
                    GetChildEntries(myData.ADPath, e.TreeNode)
                    ' Writing the record back to Tag keeps the Enumerated change whether ADProps
                    ' is a class or a structure, so later activations skip the directory call.
                    myData.Enumerated = True
                    e.TreeNode.Tag = myData
                    e.TreeNode.Expanded = True
                End If
                ' CurrentPath follows every activated node, not just the first activation.
                CurrentPath = myData.ADPath
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Tree Context Menu Manipulations "


    ''' <summary>
    ''' CurrentNode is the last node the mouse passed over and is not cleared when the mouse leaves,
    ''' so menu commands act on that node.
    ''' </summary>
    Private Sub treeAD_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles treeAD.MouseEnterElement
        Dim nd As UltraTreeNode = CType(e.Element.GetContext(GetType(UltraTreeNode)), UltraTreeNode)
        If nd IsNot Nothing Then
            CurrentNode = nd
        End If
    End Sub


    Private Sub ToolMan1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ToolMan1.BeforeToolDropdown
        If e.Tool.Key = "mnuItems" Then
            If CurrentNode IsNot Nothing Then
                ' Selecting the hovered node shows which node the opening menu will act on.
                CurrentNode.Selected = True
                Dim tp As PopupMenuTool = DirectCast(e.Tool, PopupMenuTool)
                Try
                    ' "Connect To" is offered only on Root; if the key can't be read, it is
                    ' hidden.
                    If CurrentNode.Key = "Root" Then
                        tp.Tools("Connect To").SharedProps.Visible = True
                    Else
                        tp.Tools("Connect To").SharedProps.Visible = False
                    End If
                Catch ex As Exception
                    tp.Tools("Connect To").SharedProps.Visible = False
                End Try

            End If

        End If
    End Sub

    Private Sub ToolMan1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolMan1.ToolClick
        ' tool clicked
        If CType(e.Tool.OwningMenu, ToolBase).UnderlyingTool Is ToolMan1.Tools("Props") Then
            txtWhereProperty.Text = e.Tool.Key
        End If
        Select Case e.Tool.Key
            Case "Refresh"
                ' refresh children again, and set always expand
                CurrentNode.Nodes.Clear()
                Dim myData As ADProps = CType(CurrentNode.Tag, ADProps)

                ' Appending "" turns a Nothing path into an empty string, which GetChildEntries
                ' treats as no path. The node is marked enumerated right away so activating it
                ' does not load the children a second time.
                GetChildEntries(myData.ADPath & "", CurrentNode)
                myData.Enumerated = True
                CurrentNode.Tag = myData
                CurrentNode.Expanded = True

            Case "Only Computers"
                ExportObjects(CurrentNode, ADObjectCategory.Computer)

            Case "Only People"
                ExportObjects(CurrentNode, ADObjectCategory.Person)

            Case "Only Organizational Units"
                ExportObjects(CurrentNode, ADObjectCategory.OrganizationalUnit)

            Case "Only Servers"
                ExportObjects(CurrentNode, ADObjectCategory.Server)

            Case "Only Domain Controllers"
                ExportObjects(CurrentNode, ADObjectCategory.DomainController)

            Case "Only Global Groups"
                ExportObjects(CurrentNode, ADObjectCategory.GlobalGroup)

            Case "Only Groups"
                ExportObjects(CurrentNode, ADObjectCategory.Group)

            Case "All Items"
                ExportObjects(CurrentNode, ADObjectCategory.Other)

            Case "Connect To"
                Dim conFrm As New frmConnectTo
                If conFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim strPath As String = conFrm.LDAPPath

                    ' The credentials entered here are kept for every later GetChildEntries call
                    ' and for the Properties dialog.
                    CurrentPath = strPath
                    UserName = conFrm.txtUserName.Text
                    Password = conFrm.txtPassword.Text
                    conFrm.Close()

                    ' Root is emptied and reloaded from the new path; the old nodes are not kept.
                    treeAD.GetNodeByKey("Root").Nodes.Clear()
                    GetChildEntries(strPath)

                    ' format whack stuff outta the text
                    treeAD.GetNodeByKey("Root").Text = "Root (" & _
                        strPath.Replace("DC=", "").Replace(",", ".").Replace("LDAP://", "") & ")"

                End If


            ' The dialog receives the node's DirectoryEntry and the stored credentials.
            Case "Properties"
                Dim myData As ADProps = CType(CurrentNode.Tag, ADProps)
                Dim propFrm As New frmProperties(myData.Entry, UserName, Password)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                propFrm.ShowDialog()

            Case "Workstations"
                ShowCount(CurrentNode, ADObjectCategory.Computer)

            Case "Servers"
                ShowCount(CurrentNode, ADObjectCategory.Server)

            Case "Users"
                ShowCount(CurrentNode, ADObjectCategory.Person)

            Case "Groups"
                ShowCount(CurrentNode, ADObjectCategory.Group)

            Case "Organizational Units"
                ShowCount(CurrentNode, ADObjectCategory.OrganizationalUnit)

            Case "Launch Help"
                LaunchHelp()

            Case "Copy Name"
                My.Computer.Clipboard.SetText(CurrentNode.Text)

        End Select
    End Sub

    ''' <summary>
    ''' Counts matching objects below the hovered node's entry and shows the total in a message box.
    ''' The search uses the DirectorySearcher default subtree scope, and PageSize 1000 turns on
    ''' paging so results beyond the server's single-page limit still come back.
    ''' </summary>
    Private Sub ShowCount(ByVal node As UltraTreeNode, ByVal type As ADObjectCategory)
        Dim myData As ADProps = CType(CurrentNode.Tag, ADProps)
        Dim intCount As Integer = 0
        Dim mySearcher As System.DirectoryServices.DirectorySearcher = New System.DirectoryServices.DirectorySearcher(myData.Entry)
        With mySearcher
            .PageSize = 1000
            ' Loading only "name" keeps each returned result small, since only the count is used.
            .PropertiesToLoad.Add("name")
        End With

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()

        Dim str As String = "Object(s)"

        ' Users exclude computers because computers also carry the user class; workstations and
        ' servers are told apart by whether operatingSystem contains "Server".
        If type = ADObjectCategory.Person Then
            str = "User(s)"
            mySearcher.Filter = "(&(objectClass=user)(!objectClass=computer))"
        ElseIf type = ADObjectCategory.Computer Then
            str = "Workstation(s)"
            mySearcher.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
        ElseIf type = ADObjectCategory.Server Then
            str = "Server(s)"
            mySearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"


        ElseIf type = ADObjectCategory.Other Then
            mySearcher.Filter = String.Empty

        Else
            ' Other types use the enum name as the class, so Group gives "((objectClass=Group))"
            ' and the label "Group(s)" from the next If.
            mySearcher.Filter = "((objectClass=" & type.ToString & "))"
        End If

        If type = ADObjectCategory.Group Then
            str = "Group(s)"
        ElseIf type = ADObjectCategory.OrganizationalUnit Then
            str = "Organizational Unit(s)"
        End If
        intCount = 0

        ' FindAll runs the search and Count walks every page of results before the message is
        ' shown.
        intCount = mySearcher.FindAll.Count

        ' The "#,##0" format gives "12,345" for 12345 and "0" for 0.
        Dim strCount As String = String.Format("{0:#,##0}", intCount)
        MsgBox(str & ": " & strCount)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Asks for a file, then writes the "name" of each object matching the chosen category below
    ''' the hovered node, one per line. The filters match ShowCount's, plus filters for domain
    ''' controllers and global groups.
    ''' </summary>
    Public Sub ExportObjects(ByVal node As UltraTreeNode, ByVal type As ADObjectCategory)
        Dim myData As ADProps = CType(CurrentNode.Tag, ADProps)
        Dim mySearcher As System.DirectoryServices.DirectorySearcher = New System.DirectoryServices.DirectorySearcher(myData.Entry)
        With mySearcher
            .PageSize = 1000
            .PropertiesToLoad.Add("name")
        End With

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()

        If sfd1.ShowDialog = DialogResult.OK Then
            If System.IO.Path.GetExtension(sfd1.FileName) = "xls" Then
            Else
                If type = ADObjectCategory.Person Then
                    mySearcher.Filter = "(&(objectClass=user)(!objectClass=computer))"
                ElseIf type = ADObjectCategory.Computer Then
                    mySearcher.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.Server Then
                    mySearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.DomainController Then
                    ' Domain controllers here are computers with a Server operating system and
                    ' isCriticalSystemObject set to TRUE, the same test AddNode uses to choose the
                    ' critical-server image.
                    mySearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*)(isCriticalSystemObject=TRUE))"
                ElseIf type = ADObjectCategory.GlobalGroup Then
                    ' Uses an LDAP extensible match on groupType to pick out the groups this menu
                    ' entry exports.
                    mySearcher.Filter = "(&(objectClass=group)(groupType:1.2.840.113556.1.4.803:=2))"
                ElseIf type = ADObjectCategory.Other Then
                    mySearcher.Filter = String.Empty
                Else

                    mySearcher.Filter = "((objectClass=" & type.ToString & "))"

                End If

                Dim writer As System.IO.StreamWriter = System.IO.File.CreateText(sfd1.FileName)
                Dim intCount As Integer = 0

                For Each srch As System.DirectoryServices.SearchResult In mySearcher.FindAll

                    ' After 50 names the loop shows a message and stops; the file keeps the 50
                    ' names already written.
                    If intCount < 50 Then
                        writer.WriteLine(srch.Properties("name")(0))
                        intCount += 1
                    Else
                        MsgBox("Export limited to 50 items on Trial versions")
                        Exit For
                    End If
                Next
                ' Closing the writer flushes the buffered names to the file.
                writer.Close()
            End If

        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        System.Windows.Forms.Application.DoEvents()

    End Sub
#End Region

#Region " Advanced Search "

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCheckEditor1.CheckedChanged
        ' The number box is editable only while the limit is switched on. Switching the limit on
        ' applies the box's current text at once; switching it off sets -1, which GetChildEntries
        ' reads as unlimited.
        txtNumResults.Enabled = UltraCheckEditor1.Checked

        If UltraCheckEditor1.Checked Then
            _LimitChildrenTo = CType(txtNumResults.Text, Integer)
            txtNumResults.Focus()
            ' Selects the whole text so a new limit can be typed over it.
            txtNumResults.Select(0, 100)
        Else
            _LimitChildrenTo = -1
        End If
    End Sub

    Private Sub lblShowHideOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowHideOptions.Click
        ' The label text tells the state: showing the options grows the panel to 160 and hiding
        ' them shrinks it to 48.
        If lblShowHideOptions.Text = "Show Options" Then
            pnlOptions.Height = 160
            lblShowHideOptions.Text = "Hide Options"
        Else
            pnlOptions.Height = 48
            lblShowHideOptions.Text = "Show Options"
        End If
    End Sub

    Private Sub txtNumResults_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles txtNumResults.EditorSpinButtonClick
        ' Spin buttons move the value in steps of 500 within 0 and MaxValue. For example 300
        ' stepped down gives 0, and 1200 stepped up with a maximum of 1500 gives 1500.
        If e.ButtonType = SpinButtonItem.NextItem Then

            If Not (txtNumResults.Value + 500 > txtNumResults.MaxValue) Then
                txtNumResults.Text = CStr(txtNumResults.Value + 500)
            Else
                txtNumResults.Text = CStr(txtNumResults.MaxValue)
            End If
        Else
            If Not (txtNumResults.Value < 500) Then
                txtNumResults.Text = CStr(txtNumResults.Value - 500)
            Else
                txtNumResults.Text = CStr(0)
            End If
        End If
        _LimitChildrenTo = CType(txtNumResults.Value, Integer)

    End Sub

    Private Sub txtNumResults_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumResults.ValueChanged
        Try
            ' A value that can't be converted to Integer leaves the previous limit in place.
            _LimitChildrenTo = CType(txtNumResults.Value, Integer)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ddObjectLimit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddObjectLimit.ValueChanged
        Try
            ' The dropdown value is cast to the category used by GetChildEntries' schema filter
            ' and its skipping of computers; a failed cast keeps the previous category.
            _LimitResultsTo = CType(ddObjectLimit.Value, ADObjectCategory)
        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
