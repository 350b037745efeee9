Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Active Directory Query Utility's jobs (A1-A9, D1, D2) through frmMain, its result
''' tabs (Searcher) and its dialogs, then the rules of its queries, against the seed of stubs/ldap.</summary>
Public Class FrmMainTests

    Private Const Users As Integer = 2, Groups As Integer = 3, Computers As Integer = 1, Printers As Integer = 11,
        OUs As Integer = 0, AllItems As Integer = 10, Advanced As Integer = 15

    Private Shared Function Opened() As frmMain
        Return UI.Shown(New frmMain)
    End Function

    Private Shared Function Node(ByVal f As frmMain, ByVal text As String) As UltraTreeNode
        Return AllNodes(f.treeAD.Nodes).First(Function(n) n.Text = text)
    End Function

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of UltraTreeNode)
        Return nodes.Cast(Of UltraTreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Private Shared Function Children(ByVal n As TreeNode) As String()
        Return n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray
    End Function

    ''' <summary>A Friend member of 004's dialogs (no InternalsVisibleTo for this project there).</summary>
    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o, Nothing)
    End Function

    Private Shared Function Tab(ByVal f As frmMain) As Searcher
        Return f.tabConSearches.SelectedTab.TabPage.Controls.OfType(Of Searcher).Single
    End Function

    Private Shared Function Names(ByVal s As Searcher) As String()
        Return s.dsResults.Tables("Results").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("name"))).OrderBy(Function(x) x, StringComparer.Ordinal).ToArray
    End Function

    ''' <summary>Search Now for this kind (after setup), returns the result tab.</summary>
    Private Shared Function Search(ByVal f As frmMain, ByVal find As Integer, Optional ByVal setup As Action = Nothing) As Searcher
        f.ddFind.Value = find
        If setup IsNot Nothing Then setup()
        f.btnSearch.PerformClick()
        Application.DoEvents()
        Return Tab(f)
    End Function

    ''' <summary>Closes the result tab with its close label, as the user does.</summary>
    Private Shared Sub Close(ByVal s As Searcher)
        UI.Click(s.lblClose)
        Application.DoEvents()
    End Sub

    ''' <summary>How many a search finds; its tab closed afterwards.</summary>
    Private Shared Function Found(ByVal f As frmMain, ByVal find As Integer, ByVal setup As Action) As Integer
        Dim s As Searcher = Search(f, find, setup)
        Dim n As Integer = s.dsResults.Tables("Results").Rows.Count
        Assert.Equal("Objects Found: " & n, s.lblCount.Text)
        Close(s)
        Return n
    End Function

    <Fact>
    Public Sub A1_ASecondCopyGetsTheTrialMessageInsteadOfStarting()
        UI.AssertSecondCopyRefused("001")
    End Sub

    <Fact>
    Public Sub A1_StartShowsTheDomainsTopLevelAndLooksInTheDomain()
        Using f As frmMain = Opened()
            Dim root As UltraTreeNode = f.treeAD.GetNodeByKey("Root")
            Assert.Equal("Root (example.com)", root.Text)
            Assert.Equal({"Builtin", "Computers", "Domain Controllers", "Member Servers", "Sales", "Users"}, Children(root))
            Assert.Equal("LDAP://example.com", f.ddLookIn.Value)
            Assert.Equal("example.com", f.ddLookIn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub A2_BrowseWithTheObjectTypeAndChildrenLimitsAndHideOptions()
        Using f As Form = Opened()
            Dim m As frmMain = CType(f, frmMain)
            m.treeAD.ActiveNode = Node(m, "Sales")
            Assert.Equal({"East", "Frank Fox", "Gina Gray", "SALES-WS1", "Sales Everyone", "Sales Laser", "Sales Printer Users", "Sales Staff"}, Children(Node(m, "Sales")))
            m.ddObjectLimit.Value = Users
            m.treeAD.ActiveNode = Node(m, "East")
            Assert.Equal({"Hank Hill", "Iris Ives"}, Children(Node(m, "East")))
            m.ddObjectLimit.Value = AllItems
            m.UltraCheckEditor1.Checked = True
            UI.Spin(m.txtNumResults, False)
            Assert.Equal("0", m.txtNumResults.Text)
            UI.Spin(m.txtNumResults, True)
            Assert.Equal("500", m.txtNumResults.Text)
            m.txtNumResults.Text = "5"
            m.treeAD.ActiveNode = Node(m, "Computers")
            Assert.Equal(5, Node(m, "Computers").Nodes.Count)
            m.UltraCheckEditor1.Checked = False
            Menu(m.treeAD, Node(m, "Computers"), "Refresh")
            Assert.Equal(60, Node(m, "Computers").Nodes.Count)
            UI.Click(m.lblShowHideOptions)
            Assert.Equal("Show Options", m.lblShowHideOptions.Text)
            Assert.Equal(48, m.pnlOptions.Height)
            UI.Click(m.lblShowHideOptions)
            Assert.Equal(160, m.pnlOptions.Height)
        End Using
    End Sub

    <Fact>
    Public Sub A3_ContextMenuRefreshCopyNameShowCountExportAndProperties()
        Using f As frmMain = Opened()
            Dim sales As UltraTreeNode = Node(f, "Sales")
            Menu(f.treeAD, sales, "Refresh")
            Assert.Equal(8, sales.Nodes.Count)
            Menu(f.treeAD, sales, "Copy Name")
            Assert.Equal("Sales", Clipboard.GetText)
            Assert.Equal("User(s): 4", MessagesDuring(Sub() Menu(f.treeAD, sales, "Show Count", "Users")).Single)
            Assert.Equal("Server(s): 0", MessagesDuring(Sub() Menu(f.treeAD, sales, "Show Count", "Servers")).Single)
            Dim file As String = Path.Combine(Path.GetTempPath, "adq-export-" & Guid.NewGuid.ToString("N") & ".txt")
            UI.OnFileDialog(file)
            Menu(f.treeAD, sales, "Export", "Only Workstations...")
            Assert.Equal({"EAST-WS1", "SALES-WS1"}, IO.File.ReadAllLines(file).OrderBy(Function(s) s).ToArray)
            Dim rows As New List(Of String)
            UI.OnDialog(Of Remote_System_Query_Utility.frmProperties)(
                Sub(p)
                    rows.AddRange(CType(Field(p, "dsProperties"), DataSet).Tables("Properties").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("PropertyName")) & "=" & CStr(r("PropertyValue"))))
                    p.Close()
                End Sub)
            Menu(f.treeAD, sales, "Properties")
            Assert.Contains("distinguishedName=OU=Sales,DC=example,DC=com", rows)
        End Using
    End Sub

    <Fact>
    Public Sub A3_ConnectToOnTheRootReloadsTheTreeWithTheCredentials()
        Using f As frmMain = Opened()
            Dim root As UltraTreeNode = f.treeAD.GetNodeByKey("Root")
            Assert.Throws(Of InvalidOperationException)(Sub() Menu(f.treeAD, Node(f, "Sales"), "Connect To..."))
            UI.OnDialog(Of Remote_System_Query_Utility.frmConnectTo)(
                Sub(c)
                    CType(Field(c, "UltraOptionSet1"), Object).CheckedIndex = 1
                    CType(Field(c, "txtLDAPPath"), Control).Text = "LDAP://" & Environment.GetEnvironmentVariable("DS_SERVER") & "/OU=Sales,DC=example,DC=com"
                    CType(Field(c, "txtUserName"), Control).Text = "aable@example.com"
                    CType(Field(c, "txtPassword"), Control).Text = "Passw0rd"
                    CType(Field(c, "btnOK"), Button).PerformClick()
                End Sub)
            Menu(f.treeAD, root, "Connect To...")
            Assert.Equal("aable@example.com", f.UserName)
            Assert.Equal({"East", "Frank Fox", "Gina Gray", "SALES-WS1", "Sales Everyone", "Sales Laser", "Sales Printer Users", "Sales Staff"}, Children(root))
        End Using
    End Sub

    ''' <summary>The domain's name typed into Connect To's domain box resolves (stubs/ldap/start.sh has it
    ''' in /etc/hosts), so leaving the box asks for nothing; a wrong password leaves an empty tree.
    ''' An empty box is warned of and connects nowhere.</summary>
    <Fact>
    Public Sub A3_ConnectToByTheDomainsNameTypedIntoTheDomainBox()
        Using f As frmMain = Opened()
            Dim root As UltraTreeNode = f.treeAD.GetNodeByKey("Root")
            For Each password As String In {"wrong", "Passw0rd"}
                Dim typed As String = Nothing
                UI.OnDialog(Of Remote_System_Query_Utility.frmConnectTo)(
                    Sub(c)
                        Dim domain As Control = CType(Field(c, "ddDomainNames"), Control)
                        domain.Focus()
                        domain.Text = "example.com"
                        CType(Field(c, "txtUserName"), Control).Focus()
                        typed = domain.Text
                        CType(Field(c, "txtUserName"), Control).Text = "EXAMPLE\Administrator"
                        CType(Field(c, "txtPassword"), Control).Text = password
                        CType(Field(c, "btnOK"), Button).PerformClick()
                    End Sub)
                Assert.Empty(MessagesDuring(Sub() Menu(f.treeAD, root, "Connect To...")))
                Assert.Equal("example.com", typed)
                Assert.Equal(If(password = "wrong", 0, 6), root.Nodes.Count)
            Next
            ' An empty box is warned of when left, and OK then cancels: the tree stays.
            UI.OnDialog(Of Remote_System_Query_Utility.frmConnectTo)(
                Sub(c)
                    Dim domain As Control = CType(Field(c, "ddDomainNames"), Control)
                    domain.Focus()
                    domain.Text = ""
                    CType(Field(c, "txtUserName"), Control).Focus()
                    CType(Field(c, "btnOK"), Button).PerformClick()
                End Sub)
            Assert.Equal({"Unable to access to the specified Domain. Check your entry or your DNS settings"}, MessagesDuring(Sub() Menu(f.treeAD, root, "Connect To...")))
            Assert.Equal(6, root.Nodes.Count)
        End Using
    End Sub

    ''' <summary>Look In's Browse: the explorer's active node as it opens, before the given button closes it.</summary>
    Private Shared Function ActiveWhenBrowsing(ByVal f As frmMain, ByVal button As Func(Of frmADExplorer, Button)) As String
        Dim active As String = Nothing
        UI.OnDialog(Of frmADExplorer)(Sub(x)
                                         active = x.treeAD.ActiveNode?.Text
                                         button(x).PerformClick()
                                     End Sub)
        f.btnBrowse.PerformClick()
        Return active
    End Function

    <Fact>
    Public Sub A4_LookInBrowseOpensAtTheLocationAndTheChosenObjectBecomesIt()
        Using f As frmMain = Opened()
            Dim shown As String = Nothing
            UI.OnDialog(Of frmADExplorer)(Sub(x)
                                             shown = x.treeAD.GetNodeByKey("Root").Text
                                             x.treeAD.SelectedNode = AllNodes(x.treeAD.Nodes).First(Function(n) n.Text = "Sales")
                                             x.btnOK.PerformClick()
                                         End Sub)
            f.btnBrowse.PerformClick()
            Assert.Equal("Root (example.com)", shown)
            Assert.Equal("Sales", f.ddLookIn.Text)
            Dim sales As String = CStr(f.ddLookIn.Value)
            Assert.EndsWith("OU=Sales,DC=example,DC=com", sales)
            Assert.Equal({"Frank Fox", "Gina Gray", "Hank Hill", "Iris Ives"}, Names(Search(f, Users)))
            Assert.Equal("Sales", ActiveWhenBrowsing(f, Function(x) x.btnCancel))
            Assert.Equal(sales, f.ddLookIn.Value)
            ' A location chosen before and gone from Sales since opens the tree at Sales, and OK takes it.
            f.ddLookIn.SelectedItem = f.ddLookIn.Items.Add(sales.Replace("OU=Sales", "OU=Gone,OU=Sales"), "Gone")
            Assert.Equal("Sales", ActiveWhenBrowsing(f, Function(x) x.btnOK))
            Assert.Equal(sales, f.ddLookIn.Value)
        End Using
    End Sub

    <Fact>
    Public Sub A5_SearchUsersByNamePatternAndStatus()
        Using f As frmMain = Opened()
            Dim s As Searcher = Search(f, Users, Sub()
                                                     f.txtUserName.Text = "%e%"
                                                     f.ddUserStatus.Value = "Disabled"
                                                 End Sub)
            Assert.Equal({"Bob Baker", "Guest", "Iris Ives"}, Names(s))
            Assert.Equal("Users Name = *e* (Disabled)", f.tabConSearches.SelectedTab.Text)
            Close(s)
            s = Search(f, Users, Sub()
                                     f.txtUserName.Text = "iiv*"
                                     f.ddUserStatus.Value = "Any"
                                 End Sub)
            Assert.Equal("iives", s.dsResults.Tables("Results").Rows.Cast(Of DataRow).Single()("sAMAccountName"))
        End Using
    End Sub

    <Fact>
    Public Sub A6_SearchComputersGroupsPrintersOUsAndAllItems()
        Using f As frmMain = Opened()
            Dim kind As Func(Of Integer, Action, String()) = Function(find, setup)
                                                                  Dim s As Searcher = Search(f, find, setup)
                                                                  Dim r As String() = Names(s)
                                                                  Close(s)
                                                                  Return r
                                                              End Function
            Assert.Equal({"DC2", "SRV2"}, kind(Computers, Sub()
                                                              f.txtComputerName.Text = "%2"
                                                              f.ddComputerRoles.Value = "Member Server or Domain Controller"
                                                          End Sub))
            Assert.Equal({"Sales Everyone", "Sales Printer Users", "Sales Staff"}, kind(Groups, Sub() f.txtGroupName.Text = "Sales%"))
            Assert.Equal({"SRV1-Laser1", "Sales Laser"}, kind(Printers, Sub() f.txtPrinterName.Text = "*"))
            Assert.Equal({"Domain Controllers", "East", "Member Servers", "Sales"}, kind(OUs, Nothing))
            Assert.Equal({"EAST-WS1", "East", "East Local Admins", "East Managers"}, kind(AllItems, Sub() f.txtAllItems.Text = "East%"))
            Assert.Equal(0, f.tabConSearches.Tabs.Count)
        End Using
    End Sub

    <Fact>
    Public Sub A7_AdvancedQueryWithOneValueAndWithATypedImportedAndClearedList()
        Using f As frmMain = Opened()
            f.ddFind.Value = Advanced
            f.ddAdvFind.Value = Users
            UI.Click(f.btnSelectProp)
            Dim strip As ContextMenuStrip = CType(f.ToolMan1.GetType.GetMethod("GetStrip", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.ToolMan1, {"Props"}), ContextMenuStrip)
            strip.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Name").PerformClick()
            strip.Close()
            Assert.Equal("Name", f.txtWhereProperty.Text)
            f.ddModifier.Value = CInt(ModifierType.StartsWith)
            f.txtValue.Text = "G"
            Dim s As Searcher = Search(f, Advanced)
            Assert.Equal({"Gina Gray", "Guest"}, Names(s))
            Close(s)
            f.ddModifier.Value = CInt(ModifierType.Equals)
            f.ddValue.Value = 1
            Assert.True(f.grdValues.Visible)
            Dim view As DataGridView = f.grdValues.Controls.OfType(Of DataGridView).Single
            view.CurrentCell = view.Rows(view.NewRowIndex).Cells("Value")
            view.BeginEdit(True)
            view.EditingControl.Text = "Ann Able"
            view.EndEdit()
            Assert.Equal({"Ann Able"}, Names(Search(f, Advanced)))
            Close(Tab(f))
            Dim list As String = Path.GetTempFileName
            IO.File.WriteAllLines(list, {"Bob Baker", "", "  Carl Cole  ", "Nobody"})
            UI.OnFileDialog(list)
            f.btnImport.PerformClick()
            Application.DoEvents()
            Assert.Equal({"Ann Able", "Bob Baker", "Carl Cole", "Nobody", Nothing}, view.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Value").Value).ToArray)
            Assert.Equal({"Ann Able", "Bob Baker", "Carl Cole"}, Names(Search(f, Advanced)))
            Close(Tab(f))
            f.btnClearValues.PerformClick()
            Application.DoEvents()
            Assert.Equal(0, f.dsValues.Tables("Values").Rows.Count)
            Assert.True(view.Rows.Cast(Of DataGridViewRow).Single.IsNewRow)
        End Using
    End Sub

    <Fact>
    Public Sub A8_AllPropertiesTwoTabsAtMostAndClosingOne()
        Using f As frmMain = Opened()
            Dim s As Searcher = Search(f, OUs, Sub()
                                                   f.txtOUName.Text = "East"
                                                   f.ddProps.SelectedIndex = 1
                                               End Sub)
            Assert.Equal("Organizational Units Name = East (All Properties)", f.tabConSearches.SelectedTab.Text)
            Assert.True(s.dsResults.Tables("Results").Columns.Contains("objectClass"))
            f.ddProps.SelectedIndex = 0
            Search(f, OUs)
            Dim shown As List(Of String) = MessagesDuring(Sub() f.btnSearch.PerformClick())
            Assert.Equal({"Trial version is limited to 50 systems and 2 results tabs. Please close one before starting another query"}, shown)
            Assert.Equal(2, f.tabConSearches.Tabs.Count)
            Close(s)
            Assert.Equal(1, f.tabConSearches.Tabs.Count)
            Search(f, OUs)
            Assert.Equal(2, f.tabConSearches.Tabs.Count)
        End Using
    End Sub

    <Fact>
    Public Sub A9_HelpThatCannotBeOpenedIsWrittenToTheEventLog()
        Dim dir As String = UI.EventLogFolder()
        Using f As frmMain = Opened()
            UI.Click(f.lblHelp)
        End Using
        Assert.Contains("Unable to launch help file " & Path.Combine(Environment.CurrentDirectory, "AD Help.chm"), UI.AllText(dir))
    End Sub

    <Fact>
    Public Sub UserStatusesFindTheSeededUsers()
        Using f As frmMain = Opened()
            For Each c As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {
                {"Any", 12}, {"Locked", 1}, {"Not Locked", 11}, {"Disabled", 5}, {"Active", 7}, {"Password Expired", 1}, {"Password Never Expires", 4}}
                Assert.Equal(c.Key & "=" & c.Value, c.Key & "=" & Found(f, Users, Sub() f.ddUserStatus.Value = c.Key))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ComputerRolesAndStatusesFindTheSeededComputers()
        ' Names ending in 2: DC2 and SRV2 (both disabled), WS02 (disabled), WS12-WS52.
        Using f As frmMain = Opened()
            f.txtComputerName.Text = "*2"
            For Each c As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {
                {"Any", 8}, {"Workstation", 6}, {"Workstation or Member Server", 7}, {"Member Server", 1},
                {"Member Server or Domain Controller", 2}, {"Domain Controller", 1}}
                Assert.Equal(c.Key & "=" & c.Value, c.Key & "=" & Found(f, Computers, Sub() f.ddComputerRoles.Value = c.Key))
            Next
            f.ddComputerRoles.Value = "Any"
            Assert.Equal(3, Found(f, Computers, Sub() f.ddComputerStatus.Value = "Disabled"))
            Assert.Equal(5, Found(f, Computers, Sub() f.ddComputerStatus.Value = "Active"))
            Assert.Equal(1, Found(f, Computers, Sub()
                                                  f.ddComputerStatus.Value = "Disabled"
                                                  f.ddComputerRoles.Value = "Workstation"
                                              End Sub))
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedQueryFindsEachObjectType()
        Using f As frmMain = Opened()
            f.txtWhereProperty.Text = "name"
            f.ddModifier.Value = CInt(ModifierType.StartsWith)
            For Each c As Tuple(Of Integer, String, Integer) In {
                Tuple.Create(Users, "D", 1), Tuple.Create(Groups, "D", 5), Tuple.Create(Computers, "D", 2), Tuple.Create(8, "D", 2),
                Tuple.Create(9, "D", 2), Tuple.Create(Printers, "S", 2), Tuple.Create(OUs, "D", 1), Tuple.Create(AllItems, "D", 9)}
                Assert.Equal(c.ToString, Tuple.Create(c.Item1, c.Item2, Found(f, Advanced, Sub()
                                                                                              f.ddAdvFind.Value = c.Item1
                                                                                              f.txtValue.Text = c.Item2
                                                                                          End Sub)).ToString)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ModifiersMatchTheValue()
        Using f As frmMain = Opened()
            f.ddAdvFind.Value = Users
            f.txtWhereProperty.Text = "name"
            For Each c As Tuple(Of ModifierType, String, Integer) In {
                Tuple.Create(ModifierType.Equals, "Ann Able", 1), Tuple.Create(ModifierType.StartsWith, "G", 2),
                Tuple.Create(ModifierType.Contains, "an", 5), Tuple.Create(ModifierType.EndsWith, "s", 2),
                Tuple.Create(ModifierType.NotEqual, "Ann Able", 11), Tuple.Create(ModifierType.NotEqual, "", 12)}
                Assert.Equal(c.ToString, Tuple.Create(c.Item1, c.Item2, Found(f, Advanced, Sub()
                                                                                              f.ddModifier.Value = CInt(c.Item1)
                                                                                              f.txtValue.Text = c.Item2
                                                                                          End Sub)).ToString)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ResultsStopAtFiftyWithTheTrialMessage()
        Using f As frmMain = Opened()
            Dim s As Searcher = Nothing
            Dim shown As List(Of String) = MessagesDuring(Sub() s = Search(f, Computers))
            Assert.Equal({"Results limited to 50 items on Trial versions"}, shown)
            Assert.Equal(50, s.dsResults.Tables("Results").Rows.Count)
            Assert.Equal("Objects Found: 50", s.lblCount.Text)
        End Using
    End Sub

End Class
