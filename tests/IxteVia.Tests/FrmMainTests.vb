Imports System.IO
Imports System.Management
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Remote Software Installation Utility's jobs (I1-I13, D3-D5) through frmMain and
''' RemoteInstall, deploying to the stand-in hosts of stubs/hosts: their C:\ is the folder
''' stubs/hosts/&lt;host&gt;/C$ (linked as /&lt;host&gt;/C$ by stubs/hosts/setup.sh); what a test puts there it
''' deletes again.</summary>
Public Class FrmMainTests
    Implements IDisposable

    Private Const Section As String = "Remote Software Installation Utility"
    Private ReadOnly Package As String = "ixv-" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".cmd"
    Private ReadOnly Work As String = Path.Combine(Path.GetTempPath, "ixv-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Log As String = Path.Combine(Work, "deploy.log")
    Private ReadOnly KeptLogSetting As String = GetSetting("IxteVia", Section, "LogFileLocation", "")

    Public Sub New()
        Directory.CreateDirectory(Work)
        ' The package notes its switches beside itself, then sleeps for as many seconds as its first switch.
        File.WriteAllText(Path.Combine(Work, Package), "echo ""ran $*"" > ""$0.ran""" & vbLf & "sleep $1" & vbLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each host As String In {"localhost", "127.0.0.2"}
            For Each leftover As String In Directory.GetFiles(Share(host), Package & "*")
                File.Delete(leftover)
            Next
        Next
        Directory.Delete(Work, True)
        SaveSetting("IxteVia", Section, "LogFileLocation", KeptLogSetting)
    End Sub

    Private Shared Function Hosts() As String
        Dim d As DirectoryInfo = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(d.FullName, "stubs", "hosts"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "stubs", "hosts")
    End Function

    ''' <summary>The host's C:\Logs.</summary>
    Private Shared Function Share(ByVal host As String) As String
        Return Path.Combine(Hosts, host, "C$", "Logs")
    End Function

    Private Shared Function ShutdownLog(ByVal host As String) As String
        Dim f As String = Path.Combine(Hosts, host & ".shutdown.log")
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    Private Shared Function Tab(ByVal f As frmMain) As Integer
        Return f.TabCon1.SelectedTab.Index
    End Function

    Private Shared Function Target(ByVal f As frmMain, ByVal i As Integer) As DataRow
        Return f.dsRemoteInstall.Tables("Targets").Rows(i)
    End Function

    Private Shared Function Status(ByVal f As frmMain, ByVal i As Integer) As String
        Return If(IsDBNull(Target(f, i)("TargetStatus")), Nothing, CStr(Target(f, i)("TargetStatus")))
    End Function

    ''' <summary>Each page shown once, as a user passes it: a page's bound boxes take their values
    ''' from the settings row when first shown, so values set before would be lost.</summary>
    Private Shared Function Visited(ByVal f As frmMain) As frmMain
        For i As Integer = 5 To 0 Step -1
            f.TabCon1.SelectedTab = f.TabCon1.Tabs(i)
        Next
        Return f
    End Function

    ''' <summary>The wizard on its start page with these targets, the package picked, copied to C:\Logs.</summary>
    Private Function Opened(ParamArray targets() As String) As frmMain
        SaveSetting("IxteVia", Section, "SkipStartPage", "False")
        Dim f As frmMain = Visited(UI.Shown(New frmMain))
        f.LogFile = Log
        For Each n As String In targets
            Dim r As DataRow = f.dsRemoteInstall.Tables("Targets").NewRow
            r("TargetName") = n
            f.dsRemoteInstall.Tables("Targets").Rows.Add(r)
        Next
        f.chkCopyInstall.Checked = True
        f.txtCopyTo.Text = "C:\Logs"
        f.txtCMDOptions.Text = "0 /quiet"
        f.txtInstallFileLocation.Text = Path.Combine(Work, Package)
        Return f
    End Function

    ''' <summary>Next up to the Finish tab, then Deploy; returns when the program has handed out the targets.</summary>
    Private Shared Sub Deploy(ByVal w As frmMain)
        Do While Tab(w) < w.TabCon1.Tabs.Count - 1
            w.btnNext.PerformClick()
        Loop
        w.btnNext.PerformClick()
    End Sub

    ''' <summary>Back to the Finish tab after a run and Deploy again, answering "resume where you left off?".</summary>
    Private Shared Sub DeployAgain(ByVal f As frmMain, ByVal answer As DialogResult)
        f.btnBack.PerformClick()
        f.btnNext.PerformClick()
        UI.OnMessageBox(answer)
        f.btnNext.PerformClick()
    End Sub

    Private Shared Sub WaitDone(ByVal f As frmMain, ByVal finalAction As String)
        UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete" AndAlso
                       f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).All(Function(r) CStr(If(IsDBNull(r("TargetAction")), "", r("TargetAction"))) = finalAction OrElse CStr(r("TargetStatus")) = "Unavailable"), 40)
    End Sub

    ''' <summary>Runs act on the UI thread, once, as soon as condition holds (also inside the program's DoEvents loops).</summary>
    Private Shared Sub WhenTrue(ByVal condition As Func(Of Boolean), ByVal act As Action)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                If condition() Then
                                    tm.Stop()
                                    act()
                                End If
                            End Sub
        tm.Start()
    End Sub

    Private Shared Sub OptionsMenu(ByVal f As frmMain, ByVal caption As String)
        Dim strip As ContextMenuStrip = CType(f.tbm1.GetType.GetMethod("GetStrip", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.tbm1, {"Options"}), ContextMenuStrip)
        UI.Click(f.lblOptions)
        strip.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = caption).PerformClick()
    End Sub

    Private Shared Function Running(ByVal host As String, ByVal name As String) As Boolean
        Using s As New ManagementObjectSearcher(New ManagementScope("\\" & host & "\root\cimv2", New ConnectionOptions), New ObjectQuery("SELECT * FROM Win32_Process WHERE Name='" & name & "'"))
            Return s.Get.Count > 0
        End Using
    End Function

    <Fact>
    Public Sub I1_ASecondCopyGetsTheTrialMessageInsteadOfStarting()
        UI.AssertSecondCopyRefused("002")
    End Sub

    <Fact>
    Public Sub I1_SkipStartPageIsRemembered()
        Using f As frmMain = Opened()
            Assert.Equal(0, Tab(f))
            f.chkSkipStartPage.Checked = True
        End Using
        Using f As frmMain = UI.Shown(New frmMain)
            Assert.Equal(1, Tab(f))
            f.chkSkipStartPage.Checked = False
        End Using
        Using f As frmMain = UI.Shown(New frmMain)
            Assert.Equal(0, Tab(f))
        End Using
    End Sub

    <Fact>
    Public Sub I2_WizardCaptionsReviewAndCancel()
        Using f As frmMain = Opened("localhost", "127.0.0.2")
            f.btnNext.PerformClick()
            Assert.Equal({1, True}, {Tab(f), f.btnBack.Enabled})
            Assert.Equal("Next >", f.btnNext.Text)
            f.btnBack.PerformClick()
            Assert.Equal("Start", f.btnNext.Text)
            Do While Tab(f) < 5
                f.btnNext.PerformClick()
            Loop
            Assert.Equal("Deploy", f.btnNext.Text)
            Assert.True(f.pnlReviewInformation.Visible)
            Assert.Equal("2", f.lblTotalTargets.Text)
            UI.OnMessageBox(DialogResult.No)
            f.btnCancel.PerformClick()
            Assert.True(f.Visible)
            UI.OnMessageBox(DialogResult.Yes)
            f.btnCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub I3_PackageSwitchesAndCopyFolderMakeTheExecutionString()
        Using f As frmMain = Visited(UI.Shown(New frmMain))
            f.chkCopyInstall.Checked = True
            Assert.True(f.ddCopyOptions.Enabled AndAlso f.txtCopyTo.Enabled)
            f.txtCopyTo.Text = "C:\Logs"
            f.txtInstallFileLocation.Text = Path.Combine(Work, Package)
            f.txtCMDOptions.Text = "/quiet"
            Assert.Equal(Package & " /quiet", f.lblExecutionString.Text)
            Assert.Equal(Package & " (" & New FileInfo(Path.Combine(Work, Package)).Length & " Bytes)", f.lblInstallPackage.Text)
            Assert.Equal(Path.Combine("C:\Logs", Package), f.InstallFile)
            Assert.Equal("True", f.lblCopyToTarget.Text)
        End Using
    End Sub

    <Fact>
    Public Sub I4_D3_TargetsImportedFromATextFileAreAppended()
        Dim list As String = Path.Combine(Work, "targets.txt")
        File.WriteAllText(list, "localhost" & vbLf & vbLf & "127.0.0.2" & vbLf)
        Using f As frmMain = Opened("typed")
            Do While Tab(f) < 2 ' Target Systems
                f.btnNext.PerformClick()
            Loop
            UI.OnDialog(Of dlgImport)(Sub(d)
                                         d.radImportType.CheckedIndex = 0
                                         d.ofd1.FileName = list
                                         d.FileToImport = list
                                         d.UltraOptionSet1.CheckedIndex = 0
                                         d.btnOK.PerformClick()
                                     End Sub)
            f.btnImport.PerformClick()
            Assert.Equal({"typed", "localhost", "127.0.0.2"}, f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub I4_D1_TargetsImportedFromTheDirectoryAreTheComputersUnderTheChosenOU()
        Using f As frmMain = Opened()
            Do While Tab(f) < 2 ' Target Systems
                f.btnNext.PerformClick()
            Loop
            Dim ran As Boolean = False
            UI.OnDialog(Of dlgImport)(Sub(d)
                                          d.radImportType.CheckedIndex = 1
                                          ' Once loaded: its load pumps messages while it fills the tree.
                                          UI.OnForm(Function(x) TypeOf x Is frmADExplorer AndAlso CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(x)),
                                                    Sub(x)
                                                        ran = True
                                                        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = CType(x, frmADExplorer).treeAD
                                                        UI.WaitFor(Function() AllNodes(tree.Nodes).Any(Function(n) n.Text = "Sales"), 10)
                                                        tree.ActiveNode = AllNodes(tree.Nodes).First(Function(n) n.Text = "Sales")
                                                        CType(x, frmADExplorer).btnOK.PerformClick()
                                                    End Sub)
                                          d.btnBrowse.PerformClick()
                                          d.btnOK.PerformClick()
                                      End Sub)
            f.btnImport.PerformClick()
            Assert.True(ran, "the explorer did not open")
            Assert.Equal({"EAST-WS1", "SALES-WS1"}, f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))).OrderBy(Function(n) n).ToArray)
            Assert.Equal("2 Imported", f.progImport.Text)
        End Using
    End Sub

    <Fact>
    Public Sub I4_D1_AFailedDirectoryImportLeavesImportUsable()
        Using f As frmMain = Opened()
            Do While Tab(f) < 2 ' Target Systems
                f.btnNext.PerformClick()
            Loop
            UI.OnDialog(Of dlgImport)(Sub(d)
                                          d.radImportType.CheckedIndex = 1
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
                                          d.btnOK.PerformClick()
                                      End Sub)
            Assert.Equal("An error occurred: Invalid Credentials", UI.MessagesDuring(Sub() f.btnImport.PerformClick()).Last)
            Assert.True(f.btnImport.Enabled)
            Assert.Equal("Import failed", f.progImport.Text)
        End Using
    End Sub

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of Infragistics.Win.UltraWinTree.UltraTreeNode)
        Return nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub I5_AWrongPasswordIsRefusedBeforeTheCopyAndTheRightOneDeploys()
        Using f As frmMain = Opened("127.0.0.2")
            f.optAccount.CheckedIndex = 1
            Assert.True(f.grpCredentials.Enabled)
            f.txtUserName.Text = "admin"
            f.txtPassword.Text = "wrong"
            Deploy(f)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            Assert.StartsWith("Unable to connect: Access is denied", Status(f, 0))
            Assert.False(File.Exists(Path.Combine(Share("127.0.0.2"), Package)))
            f.txtPassword.Text = "Secret-02"
            DeployAgain(f, DialogResult.No)
            WaitDone(f, "Installation Started")
            Assert.Equal("Installation Complete", Status(f, 0))
            Assert.Equal("ran 0 /quiet", File.ReadAllText(Path.Combine(Share("127.0.0.2"), Package & ".ran")).Trim)
        End Using
    End Sub

    <Fact>
    Public Sub I6_OptionsShowInTheReview()
        Using f As frmMain = Opened()
            f.txtHowManyAtOnce.Text = "3"
            f.chkUseTimeout.Checked = True
            f.txtTimeOut.Text = "5"
            f.ddTimeoutType.Value = 1
            f.chkKillOnTimeOut.Checked = True
            f.chkReboot.Checked = True
            f.ddShutdownOption.Value = 4
            f.chkSchedule.Checked = True
            Assert.True(f.gbTimeOut.Enabled AndAlso f.ddShutdownOption.Enabled AndAlso f.grpSchedule.Enabled)
            Do While Tab(f) < 5
                f.btnNext.PerformClick()
            Loop
            Assert.Equal(3, f.AllowedInstances)
            Assert.Equal("3", f.lblDeploymentInstances.Text)
            Assert.Equal("5 Minute(s) : Terminate Installation", f.lblTimeOut.Text)
            Assert.Equal("Log Off", f.lblShutdownOption.Text)
            Assert.Equal(f.calScheduleDate.Text & " " & f.StartTime.Text, f.lblScheduledTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub I7_DeploysToTwoHostsCopiesRunsDeletesRestartsAndReportsTheUnreachableName()
        Dim shutdown As String() = {ShutdownLog("localhost"), ShutdownLog("127.0.0.2")}
        Using f As frmMain = Opened("nosuchhost.invalid", "localhost", "127.0.0.2")
            f.txtHowManyAtOnce.Text = "2"
            f.ddCopyOptions.SelectedIndex = 3
            f.chkReboot.Checked = True
            f.ddShutdownOption.Value = 6
            Deploy(f)
            WaitDone(f, "Shut Down")
            Assert.Equal({"Pinging", "Unavailable"}, {Target(f, 0)("TargetAction"), Target(f, 0)("TargetStatus")})
            Assert.Equal("Restart Sent", f.grdDeployProgress.Rows(1).Cells("TargetStatus").Value)
            Assert.Equal("Restart Sent", Status(f, 2))
            Assert.Equal(3, f.progOverall.Value)
            Dim lines As String = File.ReadAllText(Log)
            For Each host As String In {"localhost", "127.0.0.2"}
                Assert.Equal("ran 0 /quiet", File.ReadAllText(Path.Combine(Share(host), Package & ".ran")).Trim)
                Assert.False(File.Exists(Path.Combine(Share(host), Package)))
                For Each line As String In {"Copying,Copy Complete", "Executing,""" & Path.Combine("C:\Logs", Package) & """ 0 /quiet", "InstallStarted,Installation Complete", "Deleting,Installation File Deleted", "ShuttingDown,Restart Sent"}
                    Assert.Contains(host & "," & line, lines)
                Next
            Next
            Assert.Contains("nosuchhost.invalid,Pinging,Unavailable", lines)
            Assert.Contains("Flags=6 (Forced Reboot)", ShutdownLog("localhost").Substring(shutdown(0).Length))
            Assert.Contains("Flags=6 (Forced Reboot)", ShutdownLog("127.0.0.2").Substring(shutdown(1).Length))
        End Using
    End Sub

    <Fact>
    Public Sub I8_ScheduledDeployCountsDownCancelsAndStartsNow()
        ' Half a minute into the minute, so the time box's whole minutes stay 89 to 90 away.
        Dim at As DateTime = Now.AddMinutes(90)
        at = at.AddSeconds(30 - at.Second)
        Using f As frmMain = Opened("nosuchhost.invalid")
            f.chkSchedule.Checked = True
            f.calScheduleDate.Value = at.Date.ToString
            f.StartTime.Text = at.ToString("h:mm tt")
            Deploy(f)
            Assert.True(f.pnlCountDown.Visible, "countdown panel")
            Assert.True(f.tmrWait.Enabled, "tmrWait")
            Assert.InRange(f.tmrWait.Interval, 89 * 60000, 90 * 60000)
            UI.Pump(1300)
            Assert.Matches("^01:(28|29):\d\d$", f.lblCountDown.Text)
            Assert.Equal("Install will begin in " & f.lblCountDown.Text, f.ntfyScheduledInstall.Text)
            UI.OnMessageBox(DialogResult.Yes)
            f.btnCancelDeployment.PerformClick()
            Assert.False(f.tmrWait.Enabled OrElse f.Timer1.Enabled)
            Assert.Equal({True, False}, {f.pnlReviewInformation.Visible, f.pnlDeployProgress.Visible})
            f.btnNext.PerformClick()
            Assert.True(f.pnlCountDown.Visible AndAlso f.Timer1.Enabled, "second countdown")
            f.btnStartNow.PerformClick()
            Assert.False(f.tmrWait.Enabled OrElse f.Timer1.Enabled)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            Assert.Equal("Unavailable", Status(f, 0))
        End Using
    End Sub

    <Fact>
    Public Sub I9_PauseHoldsBackStopEndsAndDeployResumesWhereItLeftOff()
        Using f As frmMain = Opened("n0.invalid", "n1.invalid", "n2.invalid")
            Dim paused, launched As Integer
            Dim stopped As Stopwatch = Nothing
            WhenTrue(Function() f.LastRow = 1, Sub() f.btnPauseResume.PerformClick())
            WhenTrue(Function() f.btnPauseResume.Text = "Resume" AndAlso Status(f, 0) = "Unavailable",
                     Sub()
                         paused = f.LastRow
                         UI.Pump(500)
                         launched = f.LastRow
                         UI.OnMessageBox(DialogResult.Yes)
                         f.btnStopDeployment.PerformClick()
                         stopped = Stopwatch.StartNew
                     End Sub)
            ' A loop still paused 3 s after Stop is let go, so a regression fails instead of hanging.
            WhenTrue(Function() stopped IsNot Nothing AndAlso stopped.ElapsedMilliseconds > 3000, Sub() f.IsPaused = False)
            Deploy(f)
            Assert.True(stopped.ElapsedMilliseconds < 3000, "the paused deployment did not end on Stop")
            Assert.InRange(launched, 1, 2)
            Assert.Equal(paused, launched)
            Assert.Equal("Deployment Stopped", f.lblDeploymentProgress.Text)
            Assert.Null(Status(f, launched))
            Assert.Equal("Deploy", f.btnNext.Text)
            UI.OnMessageBox(DialogResult.Yes)
            f.btnNext.PerformClick()
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            Assert.Equal({"Unavailable", "Unavailable"}, {Status(f, 1), Status(f, 2)})
            Dim lines As String = File.ReadAllText(Log)
            Assert.Single(lines.Split(CChar(vbLf)).Where(Function(l) l.StartsWith("n0.invalid,Pinging,Pinging")))
            Assert.Contains("+++  Deployment Paused", lines)
            Assert.Contains("+++  Deployment Cancelled", lines)
        End Using
    End Sub

    <Fact>
    Public Sub I10_ExportWritesTheProgressGridToXls()
        Dim xls As String = Path.Combine(Work, "progress.xls")
        Using f As frmMain = Opened("nosuchhost.invalid")
            Deploy(f)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            UI.OnFileDialog(xls)
            UI.Click(f.UltraLabel45)
            Assert.Contains("nosuchhost.invalid" & vbTab & "Pinging" & vbTab & "Unavailable", UI.XlsText(xls))
        End Using
    End Sub

    <Fact>
    Public Sub I11_ViewLogWithoutAFileSaysSoAndAChangedLogFileGetsTheRun()
        Dim other As String = Path.Combine(Work, "other.log")
        Using f As frmMain = Opened("nosuchhost.invalid")
            Dim said As Boolean
            UI.OnForm(Function(x) x.GetType.Name = "MessageBoxForm", Sub(m)
                                                                        said = True
                                                                        m.DialogResult = DialogResult.OK
                                                                    End Sub)
            UI.Click(f.lblViewLog)
            Assert.True(said)
            OptionsMenu(f, "Log File")
            Assert.True(UI.InView(f.txtLogFileLoc) AndAlso UI.InView(f.btnLogFileBrowse), "the log file's box and button are cut off")
            UI.OnFileDialog(other)
            f.btnLogFileBrowse.PerformClick()
            Assert.Equal(other, GetSetting("IxteVia", Section, "LogFileLocation"))
            Assert.Equal(other, f.txtLogFileLoc.Text)
            Deploy(f)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            Assert.Contains("nosuchhost.invalid,Pinging,Unavailable", File.ReadAllText(other))
        End Using
    End Sub

    <Fact>
    Public Sub I12_D4_SaveLoadReplacesTheTargetsAndSavedItemsListsIt()
        Dim name As String = "ixv-test-" & Guid.NewGuid.ToString("N")
        Dim saved As String = Path.Combine(Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData, name & ".xml")
        Try
            Using f As frmMain = Opened("localhost", "127.0.0.2")
                ' How many at once and the time-out set with the spin buttons only.
                f.TabCon1.SelectedTab = f.TabCon1.Tabs(4)
                f.chkUseTimeout.Checked = True
                UI.Spin(f.txtHowManyAtOnce, True)
                UI.Spin(f.txtTimeOut, False)
                UI.Click(f.lblSave)
                Assert.True(UI.InView(f.ddSave) AndAlso UI.InView(f.btnSave), "the save box and button are cut off")
                f.ddSave.Focus()
                f.ddSave.Text = name
                f.btnSave.PerformClick()
                Assert.True(File.Exists(saved))
                Target(f, 0)("TargetName") = "changed"
                f.txtPassword.Text = "secret"
                f.txtHowManyAtOnce.Text = "5"
                f.txtTimeOut.Text = "5"
                UI.Click(f.lblLoad)
                Assert.True(UI.InView(f.ddLoad) AndAlso UI.InView(f.btnLoad), "the load box and button are cut off")
                f.ddLoad.Text = name
                f.btnLoad.PerformClick()
                Assert.Equal({"localhost", "127.0.0.2"}, f.dsRemoteInstall.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))))
                Assert.Equal({"2", "9"}, {f.txtHowManyAtOnce.Text, f.txtTimeOut.Text})
                Assert.Equal("", f.txtPassword.Text)
                Dim listed As String() = Nothing
                UI.OnDialog(Of dlgSavedItems)(Sub(d)
                                                  Dim ds As DataSet = CType(GetType(dlgSavedItems).GetProperty("dsSavedItems", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d), DataSet)
                                                  listed = ds.Tables("SavedItems").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ItemName"))).ToArray
                                                  d.Close()
                                              End Sub)
                OptionsMenu(f, "Saved Items...")
                Assert.Contains(name, listed)
            End Using
        Finally
            File.Delete(saved)
        End Try
    End Sub

    <Fact>
    Public Sub I13_HelpWithoutItsFileWritesAnEventLogEntry()
        Dim events As String = UI.EventLogFolder()
        Using f As frmMain = Opened()
            UI.Click(f.lblHelp)
        End Using
        Assert.Contains("Unable to launch help file", UI.AllText(events))
    End Sub

    ''' <summary>Time-out: with kill the package is ended and the run goes on (delete, shut down);
    ''' without, it is left running and neither delete nor shut down is sent.</summary>
    <Fact>
    Public Sub TimeOutKillsThePackageOrLeavesItRunningUntouched()
        Dim shutdown As String = ShutdownLog("localhost")
        Using f As frmMain = Opened("localhost")
            f.txtCMDOptions.Text = "20"
            f.ddCopyOptions.SelectedIndex = 1
            f.chkUseTimeout.Checked = True
            f.txtTimeOut.Text = "1"
            f.ddTimeoutType.Value = 0
            f.chkKillOnTimeOut.Checked = True
            f.chkReboot.Checked = True
            f.ddShutdownOption.Value = 12
            Deploy(f)
            WaitDone(f, "Shut Down")
            Assert.Equal("Shut Down Sent", Status(f, 0))
            Dim lines As String = File.ReadAllText(Log)
            Assert.Contains("localhost,InstallStarted,Installation Timed Out. Terminated Successfully.", lines)
            Assert.Contains("localhost,Deleting,Installation File Deleted", lines)
            Assert.False(Running("localhost", Package))
            Assert.Contains("Flags=12 (Forced Power Off)", ShutdownLog("localhost").Substring(shutdown.Length))

            f.chkKillOnTimeOut.Checked = False
            shutdown = ShutdownLog("localhost")
            DeployAgain(f, DialogResult.No)
            WaitDone(f, "Installation Started")
            Assert.Equal("Installation Timed Out", Status(f, 0))
            Assert.True(Running("localhost", Package))
            Assert.True(File.Exists(Path.Combine(Share("localhost"), Package)))
            Assert.Equal(shutdown, ShutdownLog("localhost"))
            For Each p As ManagementObject In New ManagementObjectSearcher(New ManagementScope("\\localhost\root\cimv2", New ConnectionOptions), New ObjectQuery("SELECT * FROM Win32_Process WHERE Name='" & Package & "'")).Get
                p.InvokeMethod("Terminate", New Object() {0UI})
            Next
        End Using
    End Sub

    ''' <summary>The trial handles 10 systems: the 11th and later targets are not deployed to, and the
    ''' run completes with the tenth.</summary>
    <Fact>
    Public Sub TrialStopsAfterTenTargets()
        Using f As frmMain = Opened(Enumerable.Range(0, 12).Select(Function(i) "n" & i & ".invalid").ToArray)
            f.txtHowManyAtOnce.Text = "20"
            Dim said As Boolean
            UI.OnForm(Function(x) x.GetType.Name = "MessageBoxForm", Sub(m)
                                                                        said = True
                                                                        m.DialogResult = DialogResult.OK
                                                                    End Sub)
            Deploy(f)
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            UI.Pump(300)
            Assert.Equal("Unavailable", Status(f, 9))
            Assert.True(said)
            Assert.Null(Status(f, 10))
        End Using
    End Sub

    ''' <summary>Leaving the start-time box: text that is no time gets TimeFromString's one message
    ''' and stays as typed; a time already past today gets the warning.</summary>
    <Fact>
    Public Sub ScheduleTimeThatIsNoTimeGetsOneMessageAndAPastTimeAWarning()
        Using f As frmMain = Opened()
            f.TabCon1.SelectedTab = f.TabCon1.Tabs(4)
            f.chkSchedule.Checked = True
            f.calScheduleDate.Value = Today.ToString
            Dim leave As Func(Of String, List(Of String)) = Function(text) UI.MessagesDuring(Sub()
                                                                                                 f.StartTime.Focus()
                                                                                                 f.StartTime.Text = text
                                                                                                 f.chkSchedule.Focus()
                                                                                             End Sub)
            Assert.Equal({"You must enter a valid time format. (Exp 5:30 PM)"}, leave("abc"))
            Assert.Equal("abc", f.StartTime.Text)
            Assert.StartsWith("You must enter a date and time that is greater than", leave("12:00 AM").Single)
        End Using
    End Sub

    ''' <summary>The scheduled start runs the deployment once and ends the countdown with it.</summary>
    <Fact>
    Public Sub ScheduledStartDeploysAndStopsTheCountdown()
        Using f As frmMain = Opened("nosuchhost.invalid")
            f.chkSchedule.Checked = True
            f.StartTime.Text = Now.AddHours(2).ToString("h:mm tt")
            Deploy(f)
            f.tmrWait.Interval = 100
            UI.WaitFor(Function() f.lblDeploymentProgress.Text = "Deployment Complete")
            Assert.False(f.tmrWait.Enabled OrElse f.Timer1.Enabled)
            Assert.Equal({False, True}, {f.pnlCountDown.Visible, f.pnlDeployProgress.Visible})
        End Using
    End Sub

    ''' <summary>Overwrite replaces an existing file with a whole copy, also over several buffers, and
    ''' also after a cancel.</summary>
    <Fact>
    Public Sub CopyFileExOverwritesWithAWholeCopy()
        Dim src As String = Path.Combine(Work, "src.bin")
        Dim dest As String = Path.Combine(Work, "dest.bin")
        Dim data(300000) As Byte
        Call New Random(7).NextBytes(data)
        File.WriteAllBytes(src, data)
        File.WriteAllText(dest, "old")
        Dim copier As New CopyFileEx()
        Assert.Equal(CopyFileResults.Success, copier.CopyFile(src, dest, True, 0))
        Assert.Equal(data, File.ReadAllBytes(dest))
        ' A cancel that comes when the copy has ended leaves the copier usable.
        copier.CancelCopy()
        Assert.Equal(CopyFileResults.Success, copier.CopyFile(src, dest, True, 0))
        Assert.Equal(data, File.ReadAllBytes(dest))
    End Sub

End Class
