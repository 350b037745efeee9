Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports Remote_System_Query_Utility

''' <summary>
''' The directory from the Ping Utility: P2's import from the directory and the AD explorer (D1,
''' with frmProperties and frmConnectTo behind it), reached as a user reaches them (Import, Active
''' Directory, Browse), against the seed of stubs/ldap (test.sh starts it and sets DS_*).
''' </summary>
Public Class DirectoryTests

    Private Const Sales As String = "LDAP://OU=Sales,DC=example,DC=com"

    ''' <summary>Import, Active Directory, Browse: runs act in the explorer, then OK there and in the
    ''' import dialog (ok) or Cancel in both.</summary>
    Private Shared Sub Browse(ByVal f As Form1, ByVal act As Action(Of frmADExplorer), Optional ByVal ok As Boolean = True)
        If f.TabCon1.SelectedTab.Index = 0 Then f.btnNext.PerformClick()
        Dim ran As Boolean = False
        UI.OnDialog(Of dlgImport)(Sub(d)
                                     d.radImportType.CheckedIndex = 1
                                     ' Once loaded: its load pumps messages while it fills the tree.
                                     UI.OnForm(Function(x) TypeOf x Is frmADExplorer AndAlso CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(x)),
                                               Sub(x)
                                                   ran = True
                                                   act(CType(x, frmADExplorer))
                                                   If ok Then CType(x, frmADExplorer).btnOK.PerformClick() Else CType(x, frmADExplorer).btnCancel.PerformClick()
                                               End Sub)
                                     d.btnBrowse.PerformClick()
                                     If ok Then d.btnOK.PerformClick() Else d.DialogResult = DialogResult.Cancel
                                 End Sub)
        f.btnImport.PerformClick()
        Assert.True(ran, "the explorer did not open")
    End Sub

    Private Shared Sub Explore(ByVal act As Action(Of frmADExplorer))
        Using f As Form1 = UI.Shown(New Form1)
            Browse(f, act, False)
        End Using
    End Sub

    Private Shared Function Node(ByVal x As frmADExplorer, ByVal text As String) As UltraTreeNode
        Return AllNodes(x.treeAD.Nodes).First(Function(n) n.Text = text)
    End Function

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of UltraTreeNode)
        Return nodes.Cast(Of UltraTreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Private Shared Function Children(ByVal n As TreeNode) As String()
        Return n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text).OrderBy(Function(s) s).ToArray
    End Function

    ''' <summary>Connect To on the root, in the explorer's dialog (004's: 003's own is not the one it
    ''' opens), by domain name (ldapPath Nothing) or by LDAP path.</summary>
    Private Shared Sub ConnectTo(ByVal x As frmADExplorer, ByVal ldapPath As String, ByVal user As String, ByVal password As String)
        UI.OnDialog(Of Remote_System_Query_Utility.frmConnectTo)(Sub(c)
                                        If ldapPath IsNot Nothing Then
                                            c.UltraOptionSet1.CheckedIndex = 1
                                            c.txtLDAPPath.Text = ldapPath
                                        End If
                                        c.txtUserName.Text = user
                                        c.txtPassword.Text = password
                                        c.btnOK.PerformClick()
                                    End Sub)
        Menu(x.treeAD, x.treeAD.GetNodeByKey("Root"), "Connect To...")
    End Sub

    Private Shared Function Targets(ByVal f As Form1) As String()
        Return f.dsPing.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))).OrderBy(Function(s) s).ToArray
    End Function

    <Fact>
    Public Sub P2_ImportFromTheDirectoryAddsTheComputersUnderTheChosenOU()
        Using f As Form1 = UI.Shown(New Form1)
            Browse(f, Sub(x) x.treeAD.ActiveNode = Node(x, "Sales"))
            Assert.Equal({"EAST-WS1", "SALES-WS1"}, Targets(f))
            Assert.Equal("2 Imported", f.progImport.Text)
        End Using
    End Sub

    <Fact>
    Public Sub D1_ExpandShowsContainersAndOUsWithTheirIconsAndCountsThem()
        Explore(Sub(x)
                    Dim root As UltraTreeNode = x.treeAD.GetNodeByKey("Root")
                    Assert.Equal("Root (example.com)", root.Text)
                    Assert.Equal({"Builtin", "Computers", "Domain Controllers", "Member Servers", "Sales", "Users"}, Children(root))
                    ' Distinct images, so that each node's icon tells which one it got.
                    x.imgObjects.Images.Clear()
                    For i As Integer = 0 To 8
                        Dim b As New Bitmap(16, 16)
                        b.SetPixel(0, 0, Color.FromArgb(255, i * 25, 0, 0))
                        x.imgObjects.Images.Add(b)
                    Next
                    Dim icon As Func(Of String, Integer) = Function(t) CType(Node(x, t).LeftImages(0), Bitmap).GetPixel(0, 0).R \ 25
                    x.treeAD.ActiveNode = Node(x, "Sales")
                    Assert.Equal({"East"}, Children(Node(x, "Sales")))
                    Assert.Equal(1, icon("East"))
                    Assert.Equal("Objects Found: 1", x.txtObjectsFound.Text)
                    Assert.Equal(Sales, x.txtCurrentSelection.Text)
                    x.treeAD.ActiveNode = Node(x, "Computers")
                    Assert.Empty(Children(Node(x, "Computers")))
                    Menu(x.treeAD, root, "Refresh")
                    Assert.Equal({"Builtin", "Computers", "Domain Controllers", "Member Servers", "Sales", "Users"}, Children(root))
                    Assert.Equal(0, icon("Users"))
                    Assert.Equal(1, icon("Sales"))
                End Sub)
    End Sub

    <Fact>
    Public Sub D1_ShowCountGivesEachKindUnderTheNode()
        Explore(Sub(x)
                    Dim n As UltraTreeNode = Node(x, "Sales")
                    Assert.Equal("Workstation(s): 2", MessagesDuring(Sub() Menu(x.treeAD, n, "Show Count", "Workstations")).Single)
                    Assert.Equal("Server(s): 0", MessagesDuring(Sub() Menu(x.treeAD, n, "Show Count", "Servers")).Single)
                    Assert.Equal("User(s): 4", MessagesDuring(Sub() Menu(x.treeAD, n, "Show Count", "Users")).Single)
                    Assert.Equal("Group(s): 5", MessagesDuring(Sub() Menu(x.treeAD, n, "Show Count", "Groups")).Single)
                    Assert.Equal("Organizational Unit(s): 2", MessagesDuring(Sub() Menu(x.treeAD, n, "Show Count", "Organizational Units")).Single)
                End Sub)
    End Sub

    <Fact>
    Public Sub D1_ExportWritesEachKindToATextFileAtMost50Lines()
        Dim export As Func(Of frmADExplorer, String, String, String()) =
            Function(x, t, caption)
                Dim file As String = Path.Combine(Path.GetTempPath, "ad-export-" & Guid.NewGuid.ToString("N") & ".txt")
                UI.OnFileDialog(file)
                Menu(x.treeAD, Node(x, t), "Export", caption)
                Return IO.File.ReadAllLines(file).OrderBy(Function(s) s).ToArray
            End Function
        Explore(Sub(x)
                    Assert.Equal({"EAST-WS1", "SALES-WS1"}, export(x, "Sales", "Only Workstations..."))
                    Assert.Empty(export(x, "Member Servers", "Only Workstations..."))
                    Assert.Equal({"East Managers", "Sales Staff"}, export(x, "Sales", "Only Global Groups..."))
                    Assert.Equal({"Frank Fox", "Gina Gray", "Hank Hill", "Iris Ives"}, export(x, "Sales", "Only Users..."))
                    Assert.Equal({"East", "Sales"}, export(x, "Sales", "Only Organizational Units..."))
                    Assert.Equal({"DC1", "DC2"}, export(x, "Domain Controllers", "Only Domain Controllers..."))
                    Assert.Equal({"SRV1", "SRV2"}, export(x, "Member Servers", "Only Servers..."))
                    Assert.Equal(5, export(x, "Sales", "Only Groups...").Length)
                    Dim lines As String() = Nothing
                    Assert.Equal("Export limited to 50 items on Trial versions", MessagesDuring(Sub() lines = export(x, "Computers", "All Items...")).Single)
                    Assert.Equal(50, lines.Length)
                End Sub)
    End Sub

    <Fact>
    Public Sub D2_PropertiesListsTheAttributesOfTheObject()
        Dim rows As New List(Of String)
        Explore(Sub(x)
                    UI.OnDialog(Of frmProperties)(Sub(p)
                                                     rows.AddRange(p.dsProperties.Tables("Properties").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("PropertyName")) & "=" & CStr(r("PropertyValue"))))
                                                     p.btnOK.PerformClick()
                                                 End Sub)
                    Menu(x.treeAD, Node(x, "Sales"), "Properties")
                End Sub)
        Assert.Contains("name=Sales", rows)
        Assert.Contains("objectClass=organizationalUnit", rows)
        Assert.Contains("distinguishedName=OU=Sales,DC=example,DC=com", rows)
    End Sub

    <Fact>
    Public Sub D1_ConnectToTheDomainByNameReloadsTheTreeAndRootStaysUsable()
        Using f As Form1 = UI.Shown(New Form1)
            Browse(f, Sub(x)
                          ConnectTo(x, Nothing, "EXAMPLE\Administrator", "Passw0rd")
                          Dim root As UltraTreeNode = x.treeAD.GetNodeByKey("Root")
                          Assert.Equal("Root (example.com)", root.Text)
                          Assert.Equal(6, root.Nodes.Count)
                          Assert.Empty(MessagesDuring(Sub() Menu(x.treeAD, root, "Refresh")))
                          Assert.Equal(6, root.Nodes.Count)
                          x.treeAD.ActiveNode = root
                          Assert.Equal("LDAP://example.com", x.CurrentPath)
                      End Sub)
            Assert.Equal(66, Targets(f).Length)
        End Using
    End Sub

    <Fact>
    Public Sub D1_ConnectToAnLdapPathShowsThatSubtree()
        Using f As Form1 = UI.Shown(New Form1)
            Browse(f, Sub(x) ConnectTo(x, "LDAP://" & Environment.GetEnvironmentVariable("DS_SERVER") & "/OU=Sales,DC=example,DC=com", "aable@example.com", "Passw0rd"))
            Assert.Equal({"EAST-WS1", "SALES-WS1"}, Targets(f))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordLeavesAnEmptyTreeAndTheImportFailsButImportStaysUsable()
        Using f As Form1 = UI.Shown(New Form1)
            Dim shown As List(Of String) = MessagesDuring(Sub() Browse(f, Sub(x)
                                                                            ' A child node active while the tree is cleared activates no other node (each would be read again).
                                                                            x.treeAD.ActiveNode = Node(x, "Computers")
                                                                            ConnectTo(x, Nothing, "aable", "wrong")
                                                                            Assert.Empty(Children(x.treeAD.GetNodeByKey("Root")))
                                                                        End Sub))
            ' One for the tree, one for the import.
            Assert.Equal({"An error occurred: Invalid Credentials", "An error occurred: Invalid Credentials"}, shown)
            Assert.Empty(Targets(f))
            Assert.True(f.btnImport.Enabled)
            Assert.Equal("Import failed", f.progImport.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoServerOrNoDomainLeavesABareRoot()
        Dim names As String() = {"DS_SERVER", "DS_DOMAIN", "DS_BASE_DN", "DS_NETBIOS"}
        Dim kept As String() = names.Select(Function(n) Environment.GetEnvironmentVariable(n)).ToArray
        Try
            For Each unset As Boolean In {False, True}
                Environment.SetEnvironmentVariable("DS_SERVER", If(unset, Nothing, "127.0.0.1:1"))
                If unset Then Array.ForEach(names, Sub(n) Environment.SetEnvironmentVariable(n, Nothing))
                Explore(Sub(x)
                            Assert.Equal("Root", x.treeAD.GetNodeByKey("Root").Text)
                            Assert.Empty(Children(x.treeAD.GetNodeByKey("Root")))
                        End Sub)
            Next
        Finally
            For i As Integer = 0 To names.Length - 1
                Environment.SetEnvironmentVariable(names(i), kept(i))
            Next
        End Try
    End Sub

End Class
