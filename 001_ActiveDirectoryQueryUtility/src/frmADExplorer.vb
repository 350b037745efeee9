' Lets a user browse an Active Directory tree, pick an object and read back its path, count
' objects of one kind, or export their names to a text file. On load the form finds the domain
' from StartingPath or the current domain, fills the root's first level, then activates ancestor
' nodes one after another until the node for StartingPath appears. Children load lazily:
' activating a node runs GetChildEntries once, which binds to the entry (with UserName and
' Password when set), filters by _LimitResultsTo and hands each child to AddNode. Each node's Tag
' holds an ADProps with the path, entry, category and Enumerated flag. CurrentNode follows the
' mouse for the menu commands, and CurrentPath holds the activated path that OK reports.
Imports System
Imports System.DirectoryServices
Imports System.IO
Imports System.DirectoryServices.ActiveDirectory

Public Class frmADExplorer

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Last entry bound by GetChildEntries; each call replaces it with the entry whose children are
    ''' being listed.
    ''' </summary>
    Dim entry As DirectoryEntry


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Sets the category filter and the child count limit before the form loads; -1 for
    ''' LimitChildrenTo means no count limit.
    ''' </summary>
    Public Sub New(ByVal LimitResultsTo As ADObjectCategory, Optional ByVal LimitChildrenTo As Integer = -1)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _LimitResultsTo = LimitResultsTo
        _LimitChildrenTo = LimitChildrenTo

    End Sub

#End Region
    Dim IsPaused As Boolean = False
    Public CurrentNode As Infragistics.Win.UltraWinTree.UltraTreeNode
    ''' <summary>
    ''' Other means GetChildEntries adds no schema filter, so every kind of child is listed.
    ''' </summary>
    Public _LimitResultsTo As ADObjectCategory = ADObjectCategory.Other
    ''' <summary>
    ''' -1 turns the count limit off; any other value is compared with the running child count in
    ''' GetChildEntries.
    ''' </summary>
    Public _LimitChildrenTo As Integer = -1
    ''' <summary>
    ''' Path of the last activated node, or the path chosen through Connect To; btnOK_Click treats
    ''' an empty value as Cancel.
    ''' </summary>
    Public CurrentPath As String = ""
    ''' <summary>
    ''' Set by the caller before the form is shown; an empty value starts at the current domain's
    ''' root.
    ''' </summary>
    Public StartingPath As String = ""
    Public CurrentChildren As New ArrayList
    ''' <summary>
    ''' An empty UserName makes GetChildEntries bind without explicit credentials; a non-empty one
    ''' binds with UserName and Password.
    ''' </summary>
    Public UserName As String = ""
    Public Password As String = ""
#Region "Form Loading"


    Private Sub frmADExplorer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim d As System.DirectoryServices.ActiveDirectory.Domain = Nothing
            If StartingPath <> "" Then
                If StartingPath.Contains(".") = False Then
                    Dim newStart As String = StartingPath.ToUpper.Replace("://DC=", ".").Replace(",DC=", ".")
                    newStart = newStart.Substring(newStart.IndexOf(".") + 1)
                    d = System.DirectoryServices.ActiveDirectory.Domain.GetDomain(New System.DirectoryServices.ActiveDirectory.DirectoryContext(System.DirectoryServices.ActiveDirectory.DirectoryContextType.Domain, newStart))
                Else
                    Dim newStart As String = StartingPath.Replace("LDAP://", "")
                    If newStart.Contains("/") Then
                        newStart = newStart.Substring(0, newStart.LastIndexOf("/"))
                    End If
                    d = System.DirectoryServices.ActiveDirectory.Domain.GetDomain(New System.DirectoryServices.ActiveDirectory.DirectoryContext(System.DirectoryServices.ActiveDirectory.DirectoryContextType.Domain, newStart))


                End If

            End If
            ' Used when StartingPath is empty; a failing GetDomain call throws to the outer Catch
            ' instead.
            If d Is Nothing Then d = System.DirectoryServices.ActiveDirectory.Domain.GetCurrentDomain()
            Dim rootNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.treeAD.GetNodeByKey("Root")
            rootNode.Text = "Root (" & d.ToString & ")"
            Dim nodeInfo As New ADProps
            nodeInfo.ADPath = "LDAP://" & d.ToString
            ' Marked enumerated because its children are loaded on the next line, so activating
            ' the root does not load them a second time.
            nodeInfo.Enumerated = True
            rootNode.Tag = nodeInfo
            ' No parent node is passed, so AddNode puts each first-level entry under the root. It
            ' may also set ParentActiveNode or NodeToActivate when an entry lies on StartingPath.
            Me.GetChildEntries(nodeInfo.ADPath)
            'Select the node holding the object we want to insert
            Try


                ' Activating the ancestor fires BeforeActivate, which loads its children, and
                ' AddNode sets NodeToActivate when the exact StartingPath appears. The walk stops
                ' when a load finds no deeper ancestor, as when the object is gone.
                If Not ParentActiveNode Is Nothing Then
                    Dim lastParent As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing
                    While NodeToActivate Is Nothing AndAlso ParentActiveNode IsNot lastParent
                        lastParent = ParentActiveNode
                        Me.treeAD.ActiveNode = ParentActiveNode
                    End While
                    ' The nearest ancestor still there is selected in place of an object that is gone.
                    If NodeToActivate Is Nothing Then NodeToActivate = ParentActiveNode
                End If
                ' When StartingPath is empty or was never matched, NodeToActivate is Nothing. The
                ' next line then throws, and the inner Catch leaves the tree as loaded with
                ' nothing selected.
                Me.treeAD.ActiveNode = NodeToActivate
                NodeToActivate.Selected = True
            Catch ex As System.Exception

            End Try
        Catch ex As System.Exception

        End Try


    End Sub
    ''' <summary>
    ''' Set by AddNode while the tree loads and read in frmADExplorer_Load to select the starting object.
    ''' </summary>
    Private ParentActiveNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing
    Private NodeToActivate As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing
#End Region

    ''' <summary>
    ''' Lists the children of adspath as tree nodes, under ParentNode or under the root when
    ''' ParentNode is Nothing. CurrentChildren is emptied first, so it then holds only this call's
    ''' entries. Any exception ends the listing quietly and keeps the nodes added so far.
    ''' </summary>
    Public Sub GetChildEntries(ByVal adspath As String, Optional ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        Me.CurrentChildren.Clear()

        Cursor.Current = Cursors.WaitCursor


        Try

            If adspath.Length > 0 AndAlso Me.UserName.Length > 0 Then
                entry = New DirectoryEntry(adspath, Me.UserName, Me.Password)
            ElseIf adspath.Length > 0 Then
                entry = New DirectoryEntry(adspath)
            Else
                entry = New DirectoryEntry
            End If

            Dim CurrentItem As Integer = 0

            Dim limitProps As System.DirectoryServices.SchemaNameCollection = entry.Children.SchemaFilter
            ' For a leaf kind such as Computer, OUs and containers are let through as well, so the
            ' user can still open them to reach objects of that kind. OU allows only OUs, and
            ' Container allows OUs and containers.
            If _LimitResultsTo <> ADObjectCategory.Other AndAlso Not ((_LimitResultsTo = ADObjectCategory.OrganizationalUnit) Or (_LimitResultsTo = ADObjectCategory.Container)) Then
                limitProps.Add("OrganizationalUnit")
                limitProps.Add("Container")
                limitProps.Add(_LimitResultsTo.ToString)
            ElseIf _LimitResultsTo = ADObjectCategory.OrganizationalUnit Then
                limitProps.Add("OrganizationalUnit")
            ElseIf _LimitResultsTo = ADObjectCategory.Container Then
                limitProps.Add("OrganizationalUnit")
                limitProps.Add("Container")
            End If

            entry.Children.SchemaFilter.AddRange(limitProps)
            Dim startTime As Integer = Environment.TickCount
            ' Time budget in milliseconds, measured from startTime, before the user is asked
            ' whether to go on.
            Dim MaxExpectedTimeMS As Integer = 10000
            Dim child As DirectoryEntry
            'Search the Active directory and add each node to the treeview
            For Each child In entry.Children
                ' Children are added while under the time budget and, when a count limit is set,
                ' while CurrentItem is at most _LimitChildrenTo.
                If Environment.TickCount < startTime + MaxExpectedTimeMS AndAlso (_LimitChildrenTo = -1 Or CurrentItem <= _LimitChildrenTo) Then
                    AddNode(child, ParentNode)
                    CurrentItem += 1
                Else
                    ' When the count limit is reached, the loop ends without prompting.
                    If _LimitChildrenTo <> -1 AndAlso CurrentItem > _LimitChildrenTo Then Exit For
                    ' The default button is No, so pressing Enter stops the listing with the nodes
                    ' already added.
                    If MessageBox.Show("The enumeration of objects is taking longer than expected" & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & "Would you like to continue the process or stop with the current results?", "Continue Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit For
                    Else
                        ' Choosing Yes raises the budget to 100,000,000 ms, about 27.8 hours, so
                        ' the question is not asked again during this listing.
                        MaxExpectedTimeMS = 100000000
                    End If
                End If

            Next
        Catch ex As Exception

        End Try

        Cursor.Current = Cursors.Default
        ' The node that received the children is expanded so they show at once.
        If ParentNode Is Nothing Then
            Me.treeAD.GetNodeByKey("Root").Expanded = True
        Else
            ParentNode.Expanded = True
        End If

    End Sub

    ''' <summary>
    ''' Builds the tree node for one directory entry, chooses its icon, and records whether it is
    ''' the starting object or lies on its path. DoEvents at the start and end keeps the form
    ''' responsive during long listings.
    ''' </summary>
    Public Sub AddNode(ByVal adEntry As DirectoryEntry, Optional ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        Application.DoEvents()
        Dim NodeName As String
        Dim ADP As ADProps
        ' objectCategory holds a distinguished name such as
        ' "CN=Organizational-Unit,CN=Schema,...". Removing "CN=" and "-" gives
        ' "OrganizationalUnit,Schema,...", and the first comma part is parsed into the enum below.
        NodeName = CType(adEntry.Properties("objectCategory")(0), String).Replace("CN=", "").Replace("-", "")
        Dim arrResults() As String = NodeName.Split(","c)
        Dim myCat As ADObjectCategory = ADObjectCategory.Other
        Try
            ' A category name with no matching enum member throws, and the Catch keeps the entry
            ' as Other.
            myCat = CType(System.Enum.Parse(GetType(ADObjectCategory), arrResults(0)), ADObjectCategory)
        Catch ex As System.Exception

        End Try
        ADP = New ADProps()
        ADP.ADPath = adEntry.Path
        ' Strips the RDN prefix for display, so "OU=Sales" shows as "Sales".
        ADP.Name = adEntry.Name.Replace("CN=", "").Replace("OU=", "").Replace("DC=", "")
        ADP.Entry = adEntry
        ADP.TypeOfObject = myCat
        ' False makes treeAD_BeforeActivate load this node's children the first time it is
        ' activated.
        ADP.Enumerated = False
        CurrentChildren.Add(ADP.Entry)


        ' The node key is the full path, and the text is the short display name.
        Dim newNode As New Infragistics.Win.UltraWinTree.UltraTreeNode(ADP.ADPath, ADP.Name)

        newNode.Tag = ADP
        Dim partOfStartingPath As String = ""
        If ADP.ADPath.Contains(".") Then
            partOfStartingPath = ADP.ADPath.Replace("LDAP://", "")
            partOfStartingPath = partOfStartingPath.Substring(partOfStartingPath.IndexOf("/") + 1)
        End If
        If ADP.ADPath = StartingPath Then
            NodeToActivate = newNode
        ElseIf partOfStartingPath <> "" AndAlso StartingPath.Contains(partOfStartingPath) Then
            ' Each match replaces the previous one. Deeper ancestors are added by later loads, so
            ' the value moves down toward the starting object.
            ParentActiveNode = newNode
        End If

        Select Case ADP.TypeOfObject
            Case ADObjectCategory.OrganizationalUnit
                newNode.LeftImages.Add(imgObjects.Images(1))
            Case ADObjectCategory.Computer
                ' If operatingSystem or isCriticalSystemObject is missing, reading it throws and
                ' the Catch falls back to image 4.
                Try
                    ' Server systems that are critical system objects get image 2, other server
                    ' systems image 3, and all other computers image 4.
                    If InStr(CType(adEntry.Properties("operatingSystem")(0), String), "Server") <> 0 Then
                        If CType(adEntry.Properties("isCriticalSystemObject")(0), Boolean) = True Then
                            newNode.LeftImages.Add(imgObjects.Images(2))
                        Else
                            newNode.LeftImages.Add(imgObjects.Images(3))
                        End If
                    Else
                        newNode.LeftImages.Add(imgObjects.Images(4))
                    End If
                Catch ex As Exception
                    newNode.LeftImages.Add(imgObjects.Images(4))
                End Try
            Case ADObjectCategory.Group
                ' The first groupType value picks one of three group icons: these five listed
                ' values map to images 5 or 6, and any other value maps to image 7.
                If adEntry.Properties("groupType")(0) = "-2147483646" Or adEntry.Properties("groupType")(0) = "2" Or adEntry.Properties("groupType")(0) = "8" Then
                    newNode.LeftImages.Add(imgObjects.Images(5))
                ElseIf adEntry.Properties("groupType")(0) = "-2147483644" Or adEntry.Properties("groupType")(0) = "4" Then
                    newNode.LeftImages.Add(imgObjects.Images(6))
                Else
                    newNode.LeftImages.Add(imgObjects.Images(7))
                End If
            Case ADObjectCategory.Person
                newNode.LeftImages.Add(imgObjects.Images(8))
            Case Else
                newNode.LeftImages.Add(imgObjects.Images(0))
        End Select


        If ParentNode Is Nothing Then
            Me.treeAD.GetNodeByKey("Root").Nodes.Add(newNode)
        Else
            ParentNode.Nodes.Add(newNode)
        End If


        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Runs before a node becomes active and loads its children the first time only, using the
    ''' Enumerated flag. It then shows the node's path and stores it in CurrentPath for the OK
    ''' button.
    ''' </summary>
    Private Sub treeAD_BeforeActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles treeAD.BeforeActivate
        Dim ADP As ADProps = CType(e.TreeNode.Tag, ADProps)
        Try
            If Not ADP.ADPath Is Nothing AndAlso ADP.Enumerated = False Then
                GetChildEntries(ADP.ADPath, e.TreeNode)
                ADP.Enumerated = True
                e.TreeNode.Tag = ADP
                e.TreeNode.Expanded = True
            End If
        Catch ex As System.Exception

        End Try
        Me.txtCurrentSelection.Text = ADP.ADPath
        CurrentPath = ADP.ADPath
    End Sub


    ''' <summary>
    ''' Keeps CurrentNode on the node under the pointer, so the menu commands act on the node the
    ''' user pointed at.
    ''' </summary>
    Private Sub treeAD_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles treeAD.MouseEnterElement
        Dim element As Infragistics.Win.UIElement = e.Element
        Dim dnode As Infragistics.Win.UltraWinTree.UltraTreeNode = CType(element.GetContext(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode)), Infragistics.Win.UltraWinTree.UltraTreeNode)
        If Not dnode Is Nothing Then
            CurrentNode = dnode
        End If
    End Sub


    ''' <summary>
    ''' Opening the items menu selects the node under the pointer. It shows "Connect To" only when
    ''' that node is the root.
    ''' </summary>
    Private Sub ToolMan1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ToolMan1.BeforeToolDropdown
        If e.Tool.Key = "mnuItems" Then
            If Not CurrentNode Is Nothing Then
                CurrentNode.Selected = True
                Dim p As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                Try
                    If CurrentNode.Key = "Root" Then
                        p.Tools("Connect To").SharedProps.Visible = True
                    Else
                        p.Tools("Connect To").SharedProps.Visible = False
                    End If
                Catch ex As System.Exception
                    p.Tools("Connect To").SharedProps.Visible = False
                End Try

            End If
        End If
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If CurrentPath = "" Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
        ' The form is hidden, not closed, so the caller can still read CurrentPath after the
        ' dialog returns.
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub treeAD_AfterActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeAD.AfterActivate
        ' GetNodeCount(True) counts all descendants already in the tree, so children that were
        ' never loaded are not included.
        Me.txtObjectsFound.Text = "Objects Found: " & e.TreeNode.GetNodeCount(True)
    End Sub

    Private Sub ToolMan1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolMan1.ToolClick
        Select Case e.Tool.Key
            Case "Refresh"
                ' Old child nodes are cleared before the reload, so the same paths are not added
                ' twice under the node.
                CurrentNode.Nodes.Clear()
                Dim ADP As ADProps = CType(CurrentNode.Tag, ADProps)
                GetChildEntries(ADP.ADPath, CurrentNode)
                ADP.Enumerated = True
                CurrentNode.Tag = ADP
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
                Dim F As New frmConnectTo
                Dim newPath As String
                If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                    newPath = F.LDAPPath
                    ' The credentials are kept on the form. Later loads, searches through the
                    ' stored entries and the properties dialog use them.
                    Me.CurrentPath = newPath
                    Me.UserName = F.txtUserName.Text
                    Me.Password = F.txtPassword.Text

                    F.Close()
                    Me.treeAD.GetNodeByKey("Root").Nodes.Clear()
                    ' The root's children are loaded before its Tag is replaced below. The new Tag
                    ' is marked enumerated so activating the root does not reload them.
                    Me.GetChildEntries(newPath)
                    Dim rootNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.treeAD.GetNodeByKey("Root")
                    rootNode.Text = "Root (" & newPath.Replace("DC=", "").Replace(",", ".").Replace("LDAP://", "") & ")"
                    Dim nodeInfo As New ADProps
                    nodeInfo.ADPath = newPath
                    nodeInfo.Enumerated = True
                    rootNode.Tag = nodeInfo


                End If
            Case "Properties"
                Dim ADP As ADProps = CType(CurrentNode.Tag, ADProps)
                Dim frmProps As New frmProperties(ADP.Entry, UserName, Password)
                frmProps.ShowDialog()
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
    ''' Counts matching objects under the pointed node's entry with a subtree search and shows the
    ''' total in a message box. PageSize 1000 makes the search return results in pages, so large
    ''' counts are not cut off at a single page.
    ''' </summary>
    Private Sub ShowCount(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal type As ADObjectCategory)
        Dim ADP As ADProps = CType(CurrentNode.Tag, ADProps)
        Dim TempList As System.DirectoryServices.DirectorySearcher = New DirectorySearcher(ADP.Entry)

        TempList.PageSize = 1000
        TempList.PropertiesToLoad.Add("name")
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Dim myitemname As String = "Object(s)"
        If type = ADObjectCategory.Person Then
            myitemname = "User(s)"
            TempList.Filter = "(&(objectClass=user)(!objectClass=computer))"
        ElseIf type = ADObjectCategory.Computer Then
            myitemname = "Workstation(s)"
            TempList.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
        ElseIf type = ADObjectCategory.Server Then
            myitemname = "Server(s)"
            TempList.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"
        ElseIf type = ADObjectCategory.Other Then
            TempList.Filter = String.Empty
        Else
            ' Kinds without a special filter, such as Group and OrganizationalUnit, match on
            ' objectClass named after the enum member.
            TempList.Filter = "((objectClass=" & type.ToString & "))"
        End If


        ' Group and OU change only the label here, because their filter already came from the
        ' generic branch above.
        If type = ADObjectCategory.Group Then
            myitemname = "Group(s)"
        ElseIf type = ADObjectCategory.OrganizationalUnit Then
            myitemname = "Organizational Unit(s)"
        End If
        Dim objCount As Integer = 0
        objCount = TempList.FindAll.Count
        ' "#,##0" shows 12345 as "12,345" and a count of 0 as "0".
        Dim Total As String = String.Format("{0:#,##0}", objCount)
        MsgBox(myitemname & ": " & Total)
        Cursor.Current = Cursors.Default
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Writes the name of each matching object under the pointed node's entry to the chosen file,
    ''' one name per line. The filters match those in ShowCount, with extra cases for domain
    ''' controllers and global groups.
    ''' </summary>
    Public Sub ExportObjects(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal type As ADObjectCategory)
        Dim ADP As ADProps = CType(CurrentNode.Tag, ADProps)
        Dim TempList As System.DirectoryServices.DirectorySearcher = New DirectorySearcher(ADP.Entry)
        TempList.PageSize = 1000
        TempList.PropertiesToLoad.Add("name")
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        If sfd1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If System.IO.Path.GetExtension(sfd1.FileName) = "xls" Then
            Else
                If type = ADObjectCategory.Person Then
                    TempList.Filter = "(&(objectClass=user)(!objectClass=computer))"
                ElseIf type = ADObjectCategory.Computer Then
                    TempList.Filter = "(&(objectClass=computer)(!operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.Server Then
                    TempList.Filter = "(&(objectClass=computer)(operatingSystem=*Server*))"
                ElseIf type = ADObjectCategory.DomainController Then
                    ' Domain controllers are server computers that are also marked as critical
                    ' system objects.
                    TempList.Filter = "(&(objectClass=computer)(operatingSystem=*Server*)(isCriticalSystemObject=TRUE))"
                ElseIf type = ADObjectCategory.GlobalGroup Then
                    ' Uses the LDAP bitwise-AND matching rule to match groups whose groupType has
                    ' the bit with value 2 set.
                    TempList.Filter = "(&(objectClass=group)(groupType:1.2.840.113556.1.4.803:=2))"
                ElseIf type = ADObjectCategory.Other Then
                    TempList.Filter = String.Empty
                Else
                    TempList.Filter = "((objectClass=" & type.ToString & "))"
                End If
                Dim myI As Integer
                Dim TextFile As StreamWriter = File.CreateText(sfd1.FileName)
                myI = 0

                For Each TempItem As SearchResult In TempList.FindAll
                    ' At most 50 names are written. The 51st result stops the loop and shows a
                    ' message.
                    If myI < 50 Then
                        TextFile.WriteLine(TempItem.Properties("name")(0))
                        myI += 1
                    Else
                        MsgBox("Export limited to 50 items on Trial versions")
                        Exit For
                    End If


                Next
                ' The file is closed only after the loop ends, which writes the buffered names to
                ' disk.
                TextFile.Close()
            End If


        End If
        Cursor.Current = Cursors.Default
        Application.DoEvents()
    End Sub

    Dim myElement As Infragistics.Win.UltraWinTree.NodeTextUIElement
    ''' <summary>
    ''' Remembers the node-text element under the pointer at mouse down. The cast fails on any other
    ''' element, so myElement becomes Nothing.
    ''' </summary>
    Private Sub treeAD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeAD.MouseDown
        Try
            Me.myElement = CType(Me.treeAD.UIElement.ElementFromPoint(New Point(e.X, e.Y)), Infragistics.Win.UltraWinTree.NodeTextUIElement)
        Catch ex As System.Exception
            Me.myElement = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on a node's text acts like pressing OK. When myElement is Nothing, the
    ''' exception is caught and nothing happens.
    ''' </summary>
    Private Sub treeAD_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeAD.DoubleClick
        Try
            Dim dnode As Infragistics.Win.UltraWinTree.UltraTreeNode
            dnode = CType(myElement.GetContext(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode)), Infragistics.Win.UltraWinTree.UltraTreeNode)
            If Not dnode Is Nothing Then
                Me.btnOK.PerformClick()
            End If
        Catch ex As System.Exception

        End Try
    End Sub
End Class
