Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Remote System Query Utility's jobs (R1-R11, D3-D5) through frmMain and the query engine,
''' against the WMI stand-in hosts of stubs/hosts.</summary>
Public Class FrmMainTests
    Implements IDisposable

    Private Shared ReadOnly Timers As New List(Of Timer)
    Private ReadOnly Guard As New Timer With {.Interval = 45000}
    Private GuardFired As Boolean

    ''' <summary>A modal dialog left waiting is answered (Cancel) by the guard after 45 seconds, and
    ''' Dispose fails the test; Dispose also stops the test's timers and closes its forms.</summary>
    Public Sub New()
        AddHandler Guard.Tick, Sub()
                                   GuardFired = True
                                   For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray
                                       m.DialogResult = DialogResult.Cancel
                                   Next
                               End Sub
        Guard.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Guard.Dispose()
        For Each t As Timer In Timers
            t.Dispose()
        Next
        Timers.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            f.Dispose()
        Next
        Assert.False(GuardFired, "a modal dialog was left waiting")
    End Sub

    Private Shared Function Tab(ByVal f As frmMain) As Integer
        Return f.TabCon1.SelectedTab.Index
    End Function

    Private Shared Function Opened(ParamArray targets() As String) As frmMain
        SaveSetting("IxteVia", "Remote System Query Utility", "SkipStartPage", "False")
        Dim f As frmMain = UI.Shown(New frmMain)
        ' A tab page reads its bound fields from the settings row when it is first shown (before a
        ' user could type into it), so every page is shown once before the test sets fields.
        Do While Tab(f) < f.TabCon1.Tabs.Count - 1
            f.btnNext.PerformClick()
        Loop
        Do While Tab(f) > 0
            f.btnBack.PerformClick()
        Loop
        For Each n As String In targets
            Dim r As DataRow = f.dsRemoteInstall.Tables("Targets").NewRow
            r("TargetName") = n
            f.dsRemoteInstall.Tables("Targets").Rows.Add(r)
        Next
        Return f
    End Function

    ''' <summary>Next up to the Finish tab, then "Query".</summary>
    Private Shared Sub Query(ByVal f As frmMain)
        Do While Tab(f) < f.TabCon1.Tabs.Count - 1
            f.btnNext.PerformClick()
        Loop
        f.btnNext.PerformClick()
    End Sub

    Private Shared Function Result(ByVal f As frmMain, ByVal target As String) As DataRow
        Return f.dsResults.Tables("Results").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CStr(r("Target Name")) = target)
    End Function

    Private Shared Function Target(ByVal f As frmMain, ByVal i As Integer) As DataRow
        Return f.dsRemoteInstall.Tables("Targets").Rows(i)
    End Function

    Private Shared Sub WaitAllDone(ByVal f As frmMain, Optional ByVal seconds As Integer = 40)
        UI.WaitFor(Function() f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).All(
                       Function(r) Not IsDBNull(r("TargetStatus")) AndAlso CStr(r("TargetStatus")) <> "In Progress...") AndAlso
                       f.dsResults.Tables("Results").Rows.Count = f.dsRemoteInstall.Tables("Targets").Rows.Count, seconds)
    End Sub

    ''' <summary>Runs act on the UI thread, once, as soon as condition holds (also inside the program's DoEvents loops).</summary>
    Private Shared Sub WhenTrue(ByVal condition As Func(Of Boolean), ByVal act As Action)
        Dim tm As New Timer With {.Interval = 50}
        Timers.Add(tm)
        AddHandler tm.Tick, Sub()
                                If condition() Then
                                    tm.Stop()
                                    act()
                                End If
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Clicks an item of the Options popup menu (the toolbar manager's menu strip).</summary>
    Private Shared Sub OptionsMenu(ByVal f As frmMain, ByVal caption As String)
        Dim strip As ContextMenuStrip = CType(f.tbm1.GetType.GetMethod("GetStrip", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.tbm1, {"Options"}), ContextMenuStrip)
        UI.Click(f.lblOptions)
        strip.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = caption).PerformClick()
    End Sub

    ''' <summary>Answers the next message box (as UI.OnMessageBox, with a timer Dispose stops).</summary>
    Private Shared Sub Answer(ByVal result As DialogResult)
        WhenTrue(Function() Application.OpenForms.Cast(Of Form).Any(Function(x) UI.Ready(x) AndAlso x.GetType.Name = "MessageBoxForm"),
                 Sub() Application.OpenForms.Cast(Of Form).First(Function(x) UI.Ready(x) AndAlso x.GetType.Name = "MessageBoxForm").DialogResult = result)
    End Sub

    Private Shared Function Names(ByVal f As frmMain) As String()
        Return f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))).ToArray
    End Function

    ''' <summary>Import on the targets tab: choose in the import dialog (type index 0 file, 1
    ''' directory), then OK.</summary>
    Private Shared Sub Import(ByVal f As frmMain, ByVal type As Integer, ByVal choose As Action(Of dlgImport))
        f.btnNext.PerformClick()
        Dim ran As Boolean = False
        UI.OnDialog(Of dlgImport)(Sub(d)
                                      ran = True
                                      d.radImportType.CheckedIndex = type
                                      choose(d)
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.btnImport.PerformClick()
        Assert.True(ran, "the import dialog did not open")
    End Sub

    Private Shared Sub CheckAllItems(ByVal f As frmMain)
        For Each lbl As Control In {f.lblSelectAll, f.UltraLabel75, f.UltraLabel62, f.UltraLabel78, f.UltraLabel24, f.UltraLabel87}
            UI.Click(lbl)
        Next
        For Each c As CheckBox In {f.chkFileSystem, f.chkRegistry, f.chkServices, f.chkComputer, f.chkOS, f.chkNetwork, f.chkPrinters, f.chkReadTextFile}
            c.Checked = True
        Next
    End Sub

    <Fact>
    Public Sub D5_SplashCountsDownAndClosesItself()
        Dim sw As Stopwatch = Stopwatch.StartNew
        Dim at14 As Double
        Using s As New frmSplash
            WhenTrue(Function() s.lblCountDown.Text.Contains("14 seconds"), Sub() at14 = sw.Elapsed.TotalSeconds)
            s.ShowDialog()
        End Using
        Assert.InRange(at14, 1.5, 3)
        Assert.InRange(sw.Elapsed.TotalSeconds, 15, 20)
    End Sub

    <Fact>
    Public Sub R1_ASecondCopyGetsTheTrialMessageInsteadOfStarting()
        UI.AssertSecondCopyRefused("004")
    End Sub

    <Fact>
    Public Sub R1_WizardNavigatesAndRemembersSkipStartPage()
        Using f As frmMain = Opened()
            Assert.Equal(0, Tab(f))
            f.btnNext.PerformClick()
            Assert.Equal(1, Tab(f))
            f.btnBack.PerformClick()
            Assert.Equal(0, Tab(f))
            Do While Tab(f) < f.TabCon1.Tabs.Count - 1
                f.btnNext.PerformClick()
            Loop
            Assert.Equal("Query", f.btnNext.Text)
            f.chkSkipStartPage.Checked = True
        End Using
        Using f As frmMain = UI.Shown(New frmMain)
            Assert.Equal(1, Tab(f))
            f.chkSkipStartPage.Checked = False
            Answer(DialogResult.Yes)
            f.btnCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
        Using f As frmMain = UI.Shown(New frmMain)
            Assert.Equal(0, Tab(f))
        End Using
    End Sub

    <Fact>
    Public Sub R3_SelectAllItemsAndTheRegistryStringLabel()
        Using f As frmMain = Opened()
            UI.Click(f.UltraLabel75)
            Dim services As Func(Of Boolean()) = Function() f.grdServiceItems.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Where(Function(r) Not r.IsFilteredOut).Select(Function(r) CBool(r.Cells(0).Value)).ToArray
            Assert.Equal(12, services().Count(Function(b) b))
            UI.Click(f.UltraLabel69)
            Assert.DoesNotContain(True, services())
            f.ddRegistryHive.Value = "LocalMachine"
            f.txtKeyPath.Text = "SOFTWARE\Example"
            f.txtValue.Text = "Version"
            Assert.Equal(f.ddRegistryHive.Text & "\SOFTWARE\Example\Version", f.lblRegString.Text)
        End Using
    End Sub

    <Fact>
    Public Sub R5_QueryOfTwoHostsAndAnUnknownNameGivesTheHostFilesValues()
        Dim log As String = Path.GetTempFileName
        File.Delete(log)
        ' The unknown name last: the run completes however its last target ends.
        Using f As frmMain = Opened("localhost", "127.0.0.2", "nosuchhost.invalid")
            f.LogFile = log
            f.txtHowManyAtOnce.Text = "3"
            CheckAllItems(f)
            f.txtFileName.Text = "%SystemRoot%\system32\notepad.exe"
            f.txtServiceInfo.Text = "Spooler"
            f.ddServiceQueryType.Value = 2
            f.ddPrinterQueryType.Value = 1
            f.txtPrinterName.Text = "*"
            f.ddRegistryHive.Value = "LocalMachine"
            f.txtKeyPath.Text = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
            f.txtValue.Text = "InstallDate"
            f.ddValueType.Value = 4
            f.txtFileToRead.Text = "C:\Logs\install.log"
            f.txtTextToFind.Text = "result:"
            f.ddReturnLineType.Value = "Starting"
            Query(f)
            WaitAllDone(f)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Query Complete")

            Assert.StartsWith("Unavailable: Host not Found", CStr(Target(f, 2)("TargetStatus")))
            Dim l As DataRow = Result(f, "localhost"), v As DataRow = Result(f, "127.0.0.2")
            Assert.Equal("Complete", CStr(l("Status")))
            Assert.Equal("notepad", l("File - Name"))
            Assert.Equal("5.1.2600.5512", l("File - Version"))
            Assert.Equal("Microsoft Corporation", l("File - Manufacturer"))
            Assert.Equal("67.50 KB", l("File - File Size"))
            Assert.Equal("Print Spooler", l("Service - Display Name"))
            Assert.Equal("True", l("Service - Started"))
            Assert.Equal("Dell Inc.", l("Computer - Manufacturer"))
            Assert.Equal("1", l("Computer - Number of Processors"))
            Assert.Equal("Microsoft Windows XP Professional", l("OS - Caption"))
            Assert.Equal("jsmith", l("OS - Current Logged On User"))
            Assert.Equal("-300", l("OS - Time Zone"))
            Assert.Equal("00:1A:A0:12:34:56", l("Network - MAC Address"))
            Assert.Equal("127.0.0.10,127.0.0.11", l("Network - DNS Servers"))
            Assert.Equal("127.0.0.11", l("Network - WINS Secondary Server"))
            Assert.Equal("HP LaserJet 4250 PCL 6", l("Printer - Name"))
            Assert.Equal("600", l("Printer - Horizontal Resolution"))
            Assert.Equal("1208187012", l("Registry - Value"))
            Assert.Equal("Result: 0", l("Read File Result"))
            Assert.Equal("Complete", CStr(v("Status")))
            Assert.Equal("Hewlett-Packard", v("Computer - Manufacturer"))
            Assert.Equal("mjones", v("OS - Current Logged On User"))
            Assert.Equal("Result: 1603", v("Read File Result"))
            Assert.Equal(3, f.progOverall.Value)
            Dim text As String = File.ReadAllText(log)
            Assert.Contains("nosuchhost.invalid,Pinging,Unavailable: Host not Found", text)
            ' Three at once write the log together; no line is lost.
            For Each host As String In {"localhost", "127.0.0.2"}
                For Each category As String In {"FILE SYSTEM", "REGISTRY", "SERVICE", "COMPUTER", "OPERATING SYSTEM", "NETWORK", "PRINTER", "READ TEXT FILE"}
                    Assert.Contains(host & "," & category & ",QUERY STARTED", text)
                    Assert.Contains(host & "," & category & ",COMPLETE", text)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub R5_APerTargetQueryPastItsTimeOutIsMarked()
        Using f As frmMain = Opened("nosuchhost.invalid")
            ' The query runs for a few seconds (ping retries); its start is moved two minutes back
            ' instead of waiting out the one-minute time-out.
            Dim threads As ArrayList = CType(GetType(frmMain).GetField("arThreads", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), ArrayList)
            WhenTrue(Function() threads.Count > 0, Sub() CType(threads(0), QueryThread).startTime = Now.AddMinutes(-2))
            Query(f)
            UI.WaitFor(Function() Target(f, 0)("TargetStatus").ToString.StartsWith("An error occurred"), 5)
            Assert.Equal("An error occurred: The query thread did not complete within a 1 minute time frame and was terminated.", Target(f, 0)("TargetStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub R6_ViewResultsAndExportResultsAndProgressToExcel()
        Dim results As String = Path.Combine(Path.GetTempPath, "rsq-results-" & Guid.NewGuid.ToString("N") & ".xls")
        Dim progress As String = Path.Combine(Path.GetTempPath, "rsq-progress-" & Guid.NewGuid.ToString("N") & ".xls")
        Using f As frmMain = Opened("localhost")
            f.chkComputer.Checked = True
            UI.Click(f.UltraLabel62)
            Query(f)
            WaitAllDone(f)
            f.btnViewResults.PerformClick()
            Dim q As frmQueryResults = Application.OpenForms.OfType(Of frmQueryResults).Single
            Assert.True(q.Visible)
            Assert.Equal(1, q.grdResults.Rows.Count)
            UI.OnFileDialog(results)
            UI.Click(q.UltraLabel45)
            Dim text As String = UI.XlsText(results)
            Assert.Contains("OptiPlex 755", text)
            Assert.Contains("J. Smith", text)
            q.CanClose = True
            q.Close()
            UI.OnFileDialog(progress)
            UI.Click(f.UltraLabel45)
            Assert.Contains("localhost" & vbTab & "Querying" & vbTab & "Complete", UI.XlsText(progress))
        End Using
    End Sub

    <Fact>
    Public Sub R8_SaveAndLoadAQuery()
        Dim name As String = "test-" & Guid.NewGuid.ToString("N")
        Using f As frmMain = Opened("127.0.0.2")
            ' How many at once and the time-out set with the spin buttons only.
            f.TabCon1.SelectedTab = f.TabCon1.Tabs(4)
            UI.Spin(f.txtHowManyAtOnce, True)
            UI.Spin(f.txtTimeout, True)
            UI.Click(f.lblSave)
            Assert.True(UI.InView(f.ddSave) AndAlso UI.InView(f.btnSave), "the save box and button are cut off")
            f.ddSave.Focus()
            f.ddSave.Text = name
            f.btnSave.PerformClick()
            f.dsRemoteInstall.Tables("Targets").Rows(0)("TargetName") = "changed"
            f.txtHowManyAtOnce.Text = "5"
            f.txtTimeout.Text = "5"
            UI.Click(f.lblLoad)
            Assert.True(UI.InView(f.ddLoad) AndAlso UI.InView(f.btnLoad), "the load box and button are cut off")
            f.ddLoad.Text = name
            f.btnLoad.PerformClick()
            Assert.Equal("127.0.0.2", Target(f, 0)("TargetName"))
            Assert.Equal({"2", "2"}, {f.txtHowManyAtOnce.Text, f.txtTimeout.Text})
            File.Delete(Path.Combine(Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData, name & ".xml"))
        End Using
    End Sub

    <Fact>
    Public Sub R9_ChangedLogFileGetsTheRun()
        Dim log As String = Path.Combine(Path.GetTempPath, "rsq-" & Guid.NewGuid.ToString("N") & ".log")
        Dim kept As String = GetSetting("IxteVia", "Remote System Query Utility", "LogFileLocation", "")
        Try
            Using f As frmMain = Opened("localhost")
                OptionsMenu(f, "Log File")
                Assert.True(UI.InView(f.txtLogFileLoc) AndAlso UI.InView(f.btnLogFileBrowse), "the log file's box and button are cut off")
                UI.OnFileDialog(log)
                f.btnLogFileBrowse.PerformClick()
                Assert.Equal(log, GetSetting("IxteVia", "Remote System Query Utility", "LogFileLocation"))
                Query(f)
                WaitAllDone(f)
                Assert.Contains("Query Started", File.ReadAllText(log))
            End Using
        Finally
            SaveSetting("IxteVia", "Remote System Query Utility", "LogFileLocation", kept)
            File.Delete(log)
        End Try
    End Sub

    <Fact>
    Public Sub R10_HelpWithoutItsFileWritesAnEventLogEntry()
        Dim log As String = UI.EventLogFolder()
        Using f As frmMain = Opened()
            UI.Click(f.lblHelp)
        End Using
        Assert.Contains("Unable to launch help file", UI.AllText(log))
    End Sub

    <Fact>
    Public Sub R7_PauseHoldsTheNextTargetStopEndsTheRunAndQueryResumesWhereItLeftOff()
        Using f As frmMain = Opened("localhost", "127.0.0.2", "127.0.0.3")
            f.txtHowManyAtOnce.Text = "1"
            f.chkComputer.Checked = True
            UI.Click(f.UltraLabel62)
            WhenTrue(Function() Not IsDBNull(Target(f, 0)("TargetAction")), Sub() f.btnPauseResume.PerformClick())
            Dim heldBack As Object = Nothing
            WhenTrue(Function() Target(f, 0)("TargetStatus").ToString = "Complete",
                     Sub()
                         UI.Pump(500)
                         heldBack = Target(f, 1)("TargetStatus")
                         Answer(DialogResult.Yes)
                         f.btnStopDeployment.PerformClick()
                     End Sub)
            Query(f)
            Assert.Equal("Resume", f.btnPauseResume.Text)
            Assert.Equal(DBNull.Value, heldBack)
            Assert.Equal("Query Stopped", f.lblDeploymentProgress.Text)
            Assert.Equal("Query", f.btnNext.Text)
            Answer(DialogResult.Yes)
            f.btnNext.PerformClick()
            UI.WaitFor(Function() Names(f).All(Function(n) Result(f, n) IsNot Nothing) AndAlso f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).All(Function(r) r("TargetStatus").ToString = "Complete"), 20)
            Assert.Equal("IBM", Result(f, "127.0.0.3")("Computer - Manufacturer"))
        End Using
    End Sub

    <Fact>
    Public Sub R4_AlternateCredentialsReachTheHostAndAWrongPasswordIsDenied()
        Using f As frmMain = Opened("127.0.0.3")
            f.chkComputer.Checked = True
            UI.Click(f.UltraLabel62)
            f.optAccount.CheckedIndex = 1
            f.txtUserName.Text = "svc-query"
            f.txtPassword.Text = "Secret-03"
            Query(f)
            WaitAllDone(f)
            Assert.Equal("IBM", Result(f, "127.0.0.3")("Computer - Manufacturer"))
            f.txtPassword.Text = "wrong"
            Answer(DialogResult.No)
            f.btnBack.PerformClick()
            Query(f)
            UI.WaitFor(Function() CStr(Target(f, 0)("TargetStatus")).StartsWith("Unable"), 10)
            Assert.Equal("Unable to connect: Access is denied. (Exception from HRESULT: 0x80070005 (E_ACCESSDENIED))", Target(f, 0)("TargetStatus"))
            ' The failed login on the last target completes the run, so the password can be changed.
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Query Complete" AndAlso f.btnBack.Enabled, 10)
        End Using
    End Sub

    <Fact>
    Public Sub R2_ImportFromATextFileAddsItsNamesUpToTheTrialsTen()
        Dim list As String = Path.GetTempFileName
        File.WriteAllLines(list, {"pc01", "", "  pc02  "}.Concat(Enumerable.Range(3, 10).Select(Function(i) "pc" & i.ToString("00"))).ToArray)
        Using f As frmMain = Opened()
            Import(f, 0, Sub(d)
                             UI.OnFileDialog(list)
                             d.btnBrowse.PerformClick()
                         End Sub)
            Assert.Equal({"pc01", "pc02", "pc03", "pc04", "pc05", "pc06", "pc07", "pc08", "pc09"}, Names(f))
            Assert.Equal("9 Imported", f.progImport.Text)
        End Using
        File.Delete(list)
    End Sub

    <Fact>
    Public Sub R2_ImportFromTheDirectoryAddsTheComputersUnderTheChosenOU()
        Using f As frmMain = Opened()
            Import(f, 1, Sub(d)
                             UI.OnForm(Function(x) TypeOf x Is frmADExplorer AndAlso CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(x)),
                                       Sub(x)
                                           Dim ad As frmADExplorer = CType(x, frmADExplorer)
                                           UI.WaitFor(Function() AllNodes(ad.treeAD.Nodes).Any(Function(n) n.Text = "Sales"), 10)
                                           ad.treeAD.ActiveNode = AllNodes(ad.treeAD.Nodes).First(Function(n) n.Text = "Sales")
                                           ad.btnOK.PerformClick()
                                       End Sub)
                             d.btnBrowse.PerformClick()
                         End Sub)
            Assert.Equal({"EAST-WS1", "SALES-WS1"}, Names(f).OrderBy(Function(n) n).ToArray)
            Assert.Equal("2 Imported", f.progImport.Text)
        End Using
    End Sub

    <Fact>
    Public Sub R2_AFailedDirectoryImportLeavesImportUsable()
        Using f As frmMain = Opened()
            Dim shown As List(Of String) = UI.MessagesDuring(
                Sub() Import(f, 1, Sub(d)
                                       UI.OnForm(Function(x) TypeOf x Is frmADExplorer AndAlso UI.Ready(x),
                                                 Sub(x)
                                                     Dim ad As frmADExplorer = CType(x, frmADExplorer)
                                                     UI.OnDialog(Of frmConnectTo)(Sub(c)
                                                                                     c.txtUserName.Text = "aable"
                                                                                     c.txtPassword.Text = "wrong"
                                                                                     c.btnOK.PerformClick()
                                                                                 End Sub)
                                                     UI.Menu(ad.treeAD, ad.treeAD.GetNodeByKey("Root"), "Connect To...")
                                                     ad.btnOK.PerformClick()
                                                 End Sub)
                                       d.btnBrowse.PerformClick()
                                   End Sub))
            Assert.Equal("An error occurred while importing systems from Active Directory: Invalid Credentials", shown.Last)
            Assert.True(f.btnImport.Enabled)
            Assert.Equal("Import failed", f.progImport.Text)
        End Using
    End Sub

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of Infragistics.Win.UltraWinTree.UltraTreeNode)
        Return nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub R8_SavedItemsListsAndDeletesSavedQueries()
        Dim name As String = "test-" & Guid.NewGuid.ToString("N")
        Dim file As String = Path.Combine(Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData, name & ".xml")
        Using f As frmMain = Opened("127.0.0.2")
            UI.Click(f.lblSave)
            f.ddSave.Text = name
            f.btnSave.PerformClick()
            Dim listed As Boolean, left As Boolean = True
            UI.OnDialog(Of dlgSavedItems)(Sub(d)
                                              Dim v As DataGridView = d.grdSavedItems.Controls.OfType(Of DataGridView).Single
                                              Dim row As DataGridViewRow = v.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells("ItemName").Value) = name)
                                              listed = row IsNot Nothing
                                              If listed Then
                                                  v.ClearSelection()
                                                  row.Selected = True
                                                  Answer(DialogResult.Yes)
                                                  d.btnDelete.PerformClick()
                                                  left = d.grdSavedItems.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Any(Function(r) CStr(r.Cells("ItemName").Value) = name)
                                              End If
                                              d.Close()
                                          End Sub)
            OptionsMenu(f, "Saved Items...")
            Assert.True(listed, "not listed")
            Assert.False(IO.File.Exists(file))
            Assert.False(left, "still listed")
        End Using
    End Sub

    ''' <summary>The trial queries 10 systems: the 11th and later targets are not queried, and the run
    ''' completes with the tenth.</summary>
    <Fact>
    Public Sub TrialStopsAfterTenTargets()
        Using f As frmMain = Opened(Enumerable.Range(0, 12).Select(Function(i) "n" & i & ".invalid").ToArray)
            f.txtHowManyAtOnce.Text = "20"
            Dim shown As List(Of String) = UI.MessagesDuring(Sub()
                                                                  Query(f)
                                                                  UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Query Complete" AndAlso f.btnBack.Enabled)
                                                                  UI.Pump(300)
                                                              End Sub)
            Assert.Equal({"The trial version is limited to 10 systems"}, shown)
            Assert.Equal(DBNull.Value, Target(f, 10)("TargetAction"))
        End Using
    End Sub

    ''' <summary>The WQL conditions RemoteQuery has WMIQuery build: a * or % turns = into LIKE (with * as %),
    ''' on the service name, display name and path and the printer port; no wildcard stays an exact match.</summary>
    <Fact>
    Public Sub Rules_ServiceAndPrinterConditionsMatchAsBuilt()
        Dim wmi As New WMIQuery("localhost")
        Dim svc As Func(Of String, WMIQuery.ServiceQueryType, Object) = Function(n, t) wmi.GetWMIService(n, t)?.LateBoundObject("Name")
        Assert.Equal("W32Time", svc("w32*", WMIQuery.ServiceQueryType.Name))
        Assert.Equal("Spooler", svc("%Spool%", WMIQuery.ServiceQueryType.Name))
        Assert.Null(svc("Spool", WMIQuery.ServiceQueryType.Name))
        Assert.Equal("W32Time", svc("Windows Time", WMIQuery.ServiceQueryType.DisplayName))
        Assert.Equal("ExampleAgent", svc("*\Inventory Agent\agent.exe*", WMIQuery.ServiceQueryType.PathName))
        Dim prn As Func(Of String, Object) = Function(n) wmi.GetWMIPrinter(WMIQuery.PrinterQueryType.PortName, n)?.LateBoundObject("Name")
        Assert.Equal("HP LaserJet 4250 PCL 6", prn("IP_*"))
        Assert.Equal("Microsoft Office Document Image Writer", prn("Microsoft Document Imaging Writer Port:"))
        Assert.Null(prn("LPT1:"))
        Assert.Null(wmi.GetWMIPrinter(WMIQuery.PrinterQueryType.PrinterName, "Canon*"))
    End Sub

    ''' <summary>A name that pings but has no WMI host (no host file) fails at the connect step, with the
    ''' current account: the target's status and the log carry "The RPC server is unavailable".</summary>
    <Fact>
    Public Sub Rules_AHostThatPingsButHasNoWmiIsUnableToConnect()
        Dim log As String = Path.GetTempFileName
        File.Delete(log)
        Using f As frmMain = Opened("127.0.0.9")
            f.LogFile = log
            f.chkComputer.Checked = True
            UI.Click(f.UltraLabel62)
            Query(f)
            WaitAllDone(f, 15)
            Const msg As String = "Unable to connect: The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)"
            Assert.Equal(msg, Target(f, 0)("TargetStatus"))
            Assert.Equal(msg, Result(f, "127.0.0.9")("Status"))
            Assert.Contains("127.0.0.9,Connecting to WMI," & msg, File.ReadAllText(log))
        End Using
    End Sub

    ''' <summary>The registry kinds the value-type list offers besides DWORD, as RemoteQuery reads them:
    ''' REG_SZ as is, REG_EXPAND_SZ expanded, REG_MULTI_SZ joined with commas, REG_BINARY as decimal bytes;
    ''' a missing value is Nothing.</summary>
    <Fact>
    Public Sub Rules_RegistryKindsReadAsText()
        Dim wmi As New WMIQuery("localhost")
        Const key As String = "SOFTWARE\Example\Inventory Agent"
        Dim read As Func(Of String, Microsoft.Win32.RegistryValueKind, String) = Function(n, k) wmi.GetRegistryValue(Microsoft.Win32.RegistryHive.LocalMachine, key, n, k)
        Assert.Equal("2.1.0", read("Version", Microsoft.Win32.RegistryValueKind.String))
        Assert.Equal("C:\Program Files\Example\Inventory Agent", read("InstallPath", Microsoft.Win32.RegistryValueKind.ExpandString))
        Assert.Equal("inv1.example.local,inv2.example.local", read("Servers", Microsoft.Win32.RegistryValueKind.MultiString))
        Assert.Equal("0 44 95 62 134 115 218 1", read("LastRun", Microsoft.Win32.RegistryValueKind.Binary))
        Assert.Null(read("NoSuchValue", Microsoft.Win32.RegistryValueKind.String))
    End Sub

End Class
