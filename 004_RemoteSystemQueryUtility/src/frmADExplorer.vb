' Browses a directory over LDAP in a tree and lets the user pick a path, which it returns through
' CurrentPath when OK is clicked. Loading fills the root from the default domain, and each node's
' children are fetched only the first time it is activated. GetChildEntries opens the directory
' entry, optionally filters it by class and hands each child to AddNode. AddNode stores an ADProps
' record in the node's Tag and picks an icon for it. The node under the mouse pointer is kept in
' CurrentNode, and every menu command (refresh, count, export, properties, connect) acts on it.
' Credentials set through Connect To are reused by every later directory call.
Imports System.DirectoryServices
Imports System.IO

Public Class frmADExplorer

    ''' <summary>
    ''' Holds the entry opened by the most recent GetChildEntries call; each call replaces it.
    ''' </summary>
    Private entry As DirectoryEntry
    ''' <summary>
    ''' Set by MouseEnterElement, so it is the last node the pointer passed over, not necessarily
    ''' the active node.
    ''' </summary>
    Private CurrentNode As Infragistics.Win.UltraWinTree.UltraTreeNode
    Private IsPaused As Boolean = False
    ''' <summary>
    ''' Other means no class filter; any other value narrows which children GetChildEntries lists.
    ''' </summary>
    Public _LimitResultsTo As ADObjectCategory = ADObjectCategory.Other
    ''' <summary>
    ''' -1 means no cap on how many children are added per enumeration.
    ''' </summary>
    Public _LimitChildrenTo As Integer = -1
    Public CurrentPath As String
    ''' <summary>
    ''' Filled by AddNode with each child entry of the latest enumeration and emptied when the next
    ''' one starts.
    ''' </summary>
    Public CurrentChildren As New ArrayList
    ''' <summary>
    ''' While empty, entries are opened with the current Windows credentials; Connect To fills this
    ''' and Password.
    ''' </summary>
    Public UserName As String = String.Empty
    Public Password As String = String.Empty
    Dim myElement As Infragistics.Win.UltraWinTree.NodeTextUIElement


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Lets a caller open the browser limited to one object category, and optionally cap how many
    ''' children are shown per node.
    ''' </summary>
    Public Sub New(ByVal LimitResultsTo As ADObjectCategory, Optional ByVal LimitChildrenTo As Integer = -1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._LimitResultsTo = LimitResultsTo
        Me._LimitChildrenTo = LimitChildrenTo

    End Sub
    Private Sub frmADExplorer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A searcher built with no root falls back to the domain the process belongs to, so
            ' its root gives the default naming context.
            Dim sr1 As New DirectorySearcher
            Dim rootNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.treeAD.GetNodeByKey("Root")
            ' For example, a distinguishedName of "DC=corp,DC=example" is shown as "Root
            ' (corp.example)".
            rootNode.Text = "Root (" & sr1.SearchRoot.Properties("distinguishedName")(0).Replace("DC=", "").Replace(",", ".") & ")"
            Dim nodeProps As New ADProps
            nodeProps.ADPath = "LDAP://" & sr1.SearchRoot.Properties("distinguishedName")(0)
            ' The root is flagged as already enumerated so that activating it does not list its
            ' children a second time.
            nodeProps.Enumerated = True
            rootNode.Tag = nodeProps
            ' An empty path makes GetChildEntries bind to the domain with the parameterless
            ' constructor; any failure here leaves only the bare root node.
            GetChildEntries("")
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Lists the children of one directory path under ParentNode, or under the root node when no
    ''' parent is given.
    ''' </summary>
    Public Sub GetChildEntries(ByVal adspath As String, Optional ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        CurrentChildren.Clear()
        Cursor.Current = Cursors.WaitCursor
        Try
            ' Credentials are only used when a path is given; with an empty path the default
            ' domain binding is used.
            If adspath.Length > 0 AndAlso UserName.Length > 0 Then
                entry = New DirectoryEntry(adspath, UserName, Password)
            ElseIf adspath.Length > 0 Then
                entry = New DirectoryEntry(adspath)  'Connect to LDAP path
            Else
                entry = New DirectoryEntry 'Connect to domain
            End If
            Dim cnt As Integer = 0
            Dim filter As System.DirectoryServices.SchemaNameCollection = entry.Children.SchemaFilter

            ' For a leaf class such as Computer, OU and Container are allowed too, so the user can
            ' still walk down to the objects.
            If _LimitResultsTo <> ADObjectCategory.Other AndAlso Not (_LimitResultsTo = ADObjectCategory.OrganizationalUnit Or _LimitResultsTo = ADObjectCategory.Container) Then
                filter.Add("OrganizationalUnit")
                filter.Add("Container")
                filter.Add(_LimitResultsTo.ToString)
            ElseIf _LimitResultsTo = ADObjectCategory.OrganizationalUnit Then
                filter.Add("OrganizationalUnit")
            ElseIf _LimitResultsTo = ADObjectCategory.Container Then
                filter.Add("OrganizationalUnit")
                filter.Add("Container")
            End If
            entry.Children.SchemaFilter.AddRange(filter)
            Dim EnumerationStart As Integer = Environment.TickCount
            Dim EnumerationLimit As Integer = 10000

            ' Children are added until ten seconds have passed; after that the user is asked
            ' whether to stop or go on.
            For Each child As DirectoryEntry In entry.Children
                ' With _LimitChildrenTo of 5, the cnt test passes for cnt 0 through 5, so six
                ' children are added before the loop ends.
                If Environment.TickCount < (EnumerationStart + EnumerationLimit) AndAlso (_LimitChildrenTo = -1 Or cnt <= _LimitChildrenTo) Then
                    AddNode(child, ParentNode)
                    cnt += 1
                Else
                    ' When the count limit is reached, the loop ends without prompting.
                    If _LimitChildrenTo <> -1 AndAlso cnt > _LimitChildrenTo Then Exit For
                    If MessageBox.Show("The enumeration of objects is taking longer than expected" & vbLf & vbCr & vbLf & vbCr & "Would you like to continue the process or stop with the current results?" _
                            , "Continue Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit For
                    Else
                        ' Answering Yes raises the limit to 100,000,000 ms, so the question is not
                        ' asked again during this enumeration.
                        EnumerationLimit = 100000000
                    End If
                End If

            Next

        Catch ex As Exception
            ' An error stops the enumeration, but the children added before it stay in the tree.
            MsgBox("An error occurred: " & ex.Message)
        End Try
        ' The cursor reset and the expansion run even after an error, because they come after the
        ' Try block.
        Cursor.Current = Cursors.Default
        If Not ParentNode Is Nothing Then
            ParentNode.Expanded = True
        Else
            Me.treeAD.GetNodeByKey("Root").Expanded = True
        End If


    End Sub
    ''' <summary>
    ''' Builds one tree node for a directory entry and stores its path, display name, entry and
    ''' category in an ADProps record in the node's Tag.
    ''' </summary>
    Public Sub AddNode(ByVal adEntry As DirectoryEntry, Optional ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        ' Pumping messages here keeps the window responsive while a long enumeration adds nodes
        ' one at a time.
        Application.DoEvents()
        ' For example, an objectCategory of "CN=Organizational-Unit,CN=Schema,…" turns into
        ' "OrganizationalUnit,Schema,…", and the first part is then parsed.
        Dim nodeText As String = CStr(adEntry.Properties("objectCategory")(0)).Replace("CN=", "").Replace("-", "")
        Dim CategoryText() As String = nodeText.Split(","c)  'Just use the class
        Dim NodeCategory As ADObjectCategory = ADObjectCategory.Other
        Try
            ' A category with no matching enum member makes Parse throw, so the node stays Other
            ' and gets the default icon.
            NodeCategory = CType([Enum].Parse(GetType(ADObjectCategory), CategoryText(0)), ADObjectCategory)
        Catch ex As Exception

        End Try
        Dim nodeProps As New ADProps
        nodeProps.ADPath = adEntry.Path
        ' For example, "OU=Sales" is displayed as "Sales".
        nodeProps.Name = adEntry.Name.Replace("CN=", "").Replace("OU=", "").Replace("DC=", "")
        nodeProps.Entry = adEntry
        nodeProps.TypeOfObject = NodeCategory
        nodeProps.Enumerated = False

        CurrentChildren.Add(nodeProps.Entry)
        ' The node's key is the entry's LDAP path, and its text is the cleaned name.
        Dim myNode As New Infragistics.Win.UltraWinTree.UltraTreeNode(nodeProps.ADPath, nodeProps.Name)
        myNode.Tag = nodeProps
        Select Case nodeProps.TypeOfObject
            Case ADObjectCategory.OrganizationalUnit
                myNode.LeftImages.Add(imgObjects.Images(1))

            Case ADObjectCategory.Computer

                Try
                    ' A computer whose operatingSystem contains "Server" gets one of two server
                    ' icons, depending on isCriticalSystemObject.
                    If InStr(adEntry.Properties("operatingSystem")(0), "Server") <> 0 Then
                        If adEntry.Properties("isCriticalSystemObject")(0) Then
                            myNode.LeftImages.Add(imgObjects.Images(2))
                        Else
                            myNode.LeftImages.Add(imgObjects.Images(3))
                        End If
                    Else
                        myNode.LeftImages.Add(imgObjects.Images(4))

                    End If
                Catch ex As Exception
                    ' A computer with no operatingSystem value makes the lookup throw, so it gets
                    ' the workstation icon.
                    myNode.LeftImages.Add(imgObjects.Images(4))
                End Try
            Case ADObjectCategory.Group

                ' The groupType values listed here are the ones the code marks as global; the
                ' second test picks a second icon, and every other value gets a third.
                If adEntry.Properties("groupType")(0) = "-2147483646" Or adEntry.Properties("groupType")(0) = "2" Or adEntry.Properties("groupType")(0) = "8" Then 'global

                    myNode.LeftImages.Add(imgObjects.Images(5))
                ElseIf adEntry.Properties("groupType")(0) = "-2147483644" Or adEntry.Properties("groupType")(0) = "4" Then
                    myNode.LeftImages.Add(imgObjects.Images(6))
                Else
                    myNode.LeftImages.Add(imgObjects.Images(7))
                End If
            Case ADObjectCategory.Person
                myNode.LeftImages.Add(imgObjects.Images(8))
            Case Else
                myNode.LeftImages.Add(imgObjects.Images(0)) 'unknown container just tree structure
        End Select

        ' With no parent given, the node is placed directly under the root.
        If ParentNode Is Nothing Then
            Me.treeAD.GetNodeByKey("Root").Nodes.Add(myNode)
        Else
            ParentNode.Nodes.Add(myNode)
        End If

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads a node's children the first time it is activated. The Enumerated flag stops later
    ''' activations from querying again and duplicating nodes.
    ''' </summary>
    Private Sub treeAD_BeforeActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles treeAD.BeforeActivate
        Dim nodeProps As ADProps
        Try
            nodeProps = CType(e.TreeNode.Tag, ADProps)
            If Not nodeProps.ADPath Is Nothing Then
                If Not nodeProps.Enumerated Then
                    GetChildEntries(nodeProps.ADPath, e.TreeNode)
                    nodeProps.Enumerated = True
                    e.TreeNode.Tag = nodeProps
                    e.TreeNode.Expanded = True
                End If
                ' Every activation of a node with a path updates the shown selection and
                ' CurrentPath, which is what the caller reads after OK.
                Me.txtCurrentSelection.Text = nodeProps.ADPath
                CurrentPath = nodeProps.ADPath
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub treeAD_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles treeAD.MouseEnterElement

        ' The element may belong to something other than a node, in which case the context lookup
        ' gives Nothing and CurrentNode is left unchanged.
        Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = e.Element.GetContext(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode))

        If Not node Is Nothing Then
            CurrentNode = node

        End If
    End Sub


    Private Sub ToolMan1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ToolMan1.BeforeToolDropdown
        If e.Tool.Key = "mnuItems" Then
            If Not CurrentNode Is Nothing Then
                ' The hovered node is selected so the user can see which node the menu commands
                ' will act on.
                CurrentNode.Selected = True
                Dim ppMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = e.Tool
                Try
                    ' Connect To is offered only on the root node, because connecting replaces the
                    ' whole tree.
                    If CurrentNode.Key = "Root" Then
                        ppMenu.Tools("Connect To").SharedProps.Visible = True
                    Else
                        ppMenu.Tools("Connect To").SharedProps.Visible = False
                    End If
                Catch ex As Exception
                    ppMenu.Tools("Connect To").SharedProps.Visible = False
                End Try

            End If

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form is hidden rather than closed, so the caller can still read CurrentPath once the
        ' dialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub treeAD_AfterActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeAD.AfterActivate
        ' This count comes from the nodes already loaded under the activated node, not from a
        ' directory query.
        Me.txtObjectsFound.Text = "Objects Found: " & CStr(e.TreeNode.GetNodeCount(True))
    End Sub

    Private Sub ToolMan1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolMan1.ToolClick
        Select Case e.Tool.Key
            Case "Refresh"
                ' Refresh drops the loaded children and enumerates them again, then marks the node
                ' as enumerated.
                CurrentNode.Nodes.Clear()
                Dim nodeProps As ADProps = CurrentNode.Tag
                GetChildEntries(nodeProps.ADPath, CurrentNode)
                nodeProps.Enumerated = True
                CurrentNode.Tag = nodeProps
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
                Dim frmCT As New frmConnectTo
                If frmCT.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim tmpPath As String = frmCT.LDAPPath
                    CurrentPath = tmpPath
                    ' The new credentials are kept in fields and used by every later
                    ' GetChildEntries call and by the Properties form.
                    UserName = frmCT.txtUserName.Text
                    Password = frmCT.txtPassword.Text
                    frmCT.Close()
                    Me.treeAD.GetNodeByKey("Root").Nodes.Clear()
                    GetChildEntries(tmpPath)
                    Dim rootNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.treeAD.GetNodeByKey("Root")
                    rootNode.Text = "Root (" & tmpPath.Replace("DC=", "").Replace(",", ".").Replace("LDAP://", "") & ")"
                    Dim nodeProps As New ADProps
                    nodeProps.ADPath = tmpPath
                    nodeProps.Enumerated = True
                    rootNode.Tag = nodeProps
                End If
            Case "Properties"
                Dim nodeProps As ADProps = CurrentNode.Tag
                ' The Properties form gets the node's stored entry together with the current
                ' credentials.
                Dim frmP As New frmProperties(nodeProps.Entry, Me.UserName, Me.Password)
                frmP.ShowDialog()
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

        End Select
    End Sub
    ''' <summary>
    ''' Counts the matching objects in the whole subtree under CurrentNode's entry and shows the
    ''' total in a message box.
    ''' </summary>
    Private Sub ShowCount(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal type As ADObjectCategory)
        Dim nodeProps As ADProps = CurrentNode.Tag
        Dim mysearcher As New DirectorySearcher(nodeProps.Entry)
        ' Setting a page size turns on paged searching, so FindAll can return more results than
        ' the server's per-query limit.
        mysearcher.PageSize = 1000
        mysearcher.PropertiesToLoad.Add("name")

        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Dim mymessage As String = "Object(s)"
        If type = ADObjectCategory.Person Then
            mymessage = "User(s)"
            mysearcher.Filter = "(&(objectClass=user)(!objectClass=computer))"
        ElseIf type = ADObjectCategory.Computer Then
            mymessage = "Workstation(s)"
            mysearcher.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
        ElseIf type = ADObjectCategory.Server Then
            mymessage = "Server(s)"
            mysearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"
        ElseIf type = ADObjectCategory.Other Then
            mysearcher.Filter = String.Empty
        Else
            ' Group and OrganizationalUnit use this generic class filter; their message text is
            ' set in the next block.
            mysearcher.Filter = "((objectClass=" & type.ToString & "))"
        End If
        If type = ADObjectCategory.Group Then
            mymessage = "Group(s)"

        ElseIf type = ADObjectCategory.OrganizationalUnit Then
            mymessage = "Organizational Unit(s)"

        End If
        Dim cnt As Integer = 0
        cnt = mysearcher.FindAll.Count

        ' 12345 gives "12,345".
        Dim result As String = String.Format("{0:#,##0}", cnt)

        MsgBox(mymessage & ": " & result)
        Cursor.Current = Cursors.Default
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Writes the name of each matching object under CurrentNode's entry to a text file, one per
    ''' line, chosen through the save dialog.
    ''' </summary>
    Public Sub ExportObjects(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal type As ADObjectCategory)
        Dim nodeProps As ADProps = CurrentNode.Tag
        Dim mysearcher As New DirectorySearcher(nodeProps.Entry)
        mysearcher.PageSize = 1000
        mysearcher.PropertiesToLoad.Add("name")

        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        If Me.sfd1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Path.GetExtension(Me.sfd1.FileName) = "xls" Then
            Else

                If type = ADObjectCategory.Person Then
                    mysearcher.Filter = "(&(objectClass=user)(!objectClass=computer))"
                ElseIf type = ADObjectCategory.Computer Then
                    mysearcher.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.Server Then
                    mysearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.DomainController Then
                    ' Domain controllers are taken to be server computers that have
                    ' isCriticalSystemObject set to TRUE.
                    mysearcher.Filter = "(&(objectClass=computer)(operatingSystem=*Server*)(isCriticalSystemObject=TRUE))"
                ElseIf type = ADObjectCategory.GlobalGroup Then
                    ' Only groups whose groupType attribute matches this bitwise rule are
                    ' returned.
                    mysearcher.Filter = "(&(objectClass=group)(groupType:1.2.840.113556.1.4.803:=2))"
                ElseIf type = ADObjectCategory.Other Then
                    mysearcher.Filter = String.Empty
                Else
                    mysearcher.Filter = "((objectClass=" & type.ToString & "))"
                End If

                Dim sw As StreamWriter = File.CreateText(Me.sfd1.FileName)
                Dim cnt As Integer = 0
                For Each de As System.DirectoryServices.SearchResult In mysearcher.FindAll
                    ' Writing stops after 50 names, and the user is told that the export was cut
                    ' short.
                    If cnt < 50 Then
                        sw.WriteLine(de.Properties("name")(0))
                        cnt += 1
                    Else
                        MsgBox("Export limited to 50 items on Trial versions")
                        Exit For
                    End If

                Next
                sw.Close()
            End If

        End If
        Cursor.Current = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub treeAD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeAD.MouseDown
        Try
            ' Records the element under the pointer, because the DoubleClick event does not carry
            ' a position.
            Me.myElement = treeAD.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Catch ex As Exception

            myElement = Nothing
        End Try

    End Sub

    Private Sub treeAD_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeAD.DoubleClick
        Try
            ' If no element was recorded, the call throws and the double-click is ignored.
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = myElement.GetContext(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode))

            If Not node Is Nothing Then
                ' Double-clicking a node confirms the dialog the same way the OK button does.
                Me.btnOK.PerformClick()

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
