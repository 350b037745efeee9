Imports System.IO
Imports Remote_System_Query_Utility

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Ping Utility's jobs (P1-P7), through Form1 as StartUp shows it.</summary>
Public Class Form1Tests

    Private Shared Function Tab(ByVal f As Form1) As Integer
        Return f.TabCon1.SelectedTab.Index
    End Function

    ''' <summary>Next through the wizard to its last tab (the one that pings).</summary>
    Private Shared Sub ToLastTab(ByVal f As Form1)
        Do While Tab(f) < f.TabCon1.Tabs.Count - 1
            f.btnNext.PerformClick()
        Loop
    End Sub

    Private Shared Sub AddTargets(ByVal f As Form1, ByVal ParamArray names() As String)
        For Each n As String In names
            Dim r As DataRow = f.dsPing.Tables("Targets").NewRow
            r("TargetName") = n
            f.dsPing.Tables("Targets").Rows.Add(r)
        Next
    End Sub

    Private Shared Sub Import(ByVal f As Form1, ByVal file As String, ByVal appendOrReplace As Integer)
        UI.OnDialog(Of dlgImport)(Sub(d)
                                     d.radImportType.CheckedIndex = 0
                                     d.ofd1.FileName = file
                                     d.FileToImport = file
                                     d.UltraOptionSet1.CheckedIndex = appendOrReplace
                                     d.btnOK.PerformClick()
                                 End Sub)
        f.btnImport.PerformClick()
    End Sub

    Private Shared Function Names(ByVal f As Form1) As String()
        Return f.dsPing.Tables("Targets").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TargetName"))).ToArray
    End Function

    <Fact>
    Public Sub P1_WizardNavigatesAndRemembersSkipStartPage()
        DeleteSetting("IxteVia")
        Using f As Form1 = UI.Shown(New Form1)
            Assert.Equal(0, Tab(f))
            f.btnNext.PerformClick()
            Assert.Equal(1, Tab(f))
            Assert.Equal("Next >", f.btnNext.Text)
            f.btnBack.PerformClick()
            Assert.Equal(0, Tab(f))
            Assert.Equal("Start", f.btnNext.Text)
            f.chkSkipStartPage.Checked = True
        End Using
        Using f As Form1 = UI.Shown(New Form1)
            Assert.Equal(1, Tab(f))
            f.chkSkipStartPage.Checked = False
        End Using
        Using f As Form1 = UI.Shown(New Form1)
            Assert.Equal(0, Tab(f))
            UI.OnMessageBox(DialogResult.Yes)
            f.btnCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub P2_ImportTextFileAppendsThenReplacesWithTrimmedNonBlankLines()
        Dim first As String = Path.GetTempFileName, second As String = Path.GetTempFileName
        File.WriteAllLines(first, {"  alpha ", "", "beta", "   "})
        File.WriteAllLines(second, {"gamma"})
        Using f As Form1 = UI.Shown(New Form1)
            f.btnNext.PerformClick()
            AddTargets(f, "typed")
            Import(f, first, 0)
            Assert.Equal("2 Imported", f.progImport.Text)
            Assert.Equal({"typed", "alpha", "beta"}, Names(f))
            Assert.Equal("2 Imported", f.progImport.Text)
            Assert.Equal(3, f.grdTargetList.Rows.Count)
            Import(f, second, 1)
            Assert.Equal({"gamma"}, Names(f))
            Assert.Equal("1 Imported", f.progImport.Text)
        End Using
    End Sub

    <Fact>
    Public Sub P3_SpinButtonsStepWithinLimitsAndReviewShowsTotals()
        Using f As Form1 = UI.Shown(New Form1)
            f.btnNext.PerformClick()
            f.btnNext.PerformClick()
            UI.Spin(f.txtTimeOut, True)
            Assert.Equal("2100", f.txtTimeOut.Text)
            UI.Spin(f.txtTimeOut, False)
            UI.Spin(f.txtTimeOut, False)
            Assert.Equal("1900", f.txtTimeOut.Text)
            f.txtTimeOut.Text = CStr(f.txtTimeOut.MaxValue)
            UI.Spin(f.txtTimeOut, True)
            Assert.Equal(CStr(f.txtTimeOut.MaxValue), f.txtTimeOut.Text)
            UI.Spin(f.txtPacketSize, True)
            Assert.Equal("64", f.txtPacketSize.Text)
            UI.Spin(f.txtPacketSize, True)
            UI.Spin(f.txtPacketSize, True)
            Assert.Equal(CStr(f.txtPacketSize.MaxValue), f.txtPacketSize.Text)
            UI.Spin(f.txtPacketSize, False)
            Assert.Equal("64", f.txtPacketSize.Text)
            AddTargets(f, "a", "b", "c")
            ToLastTab(f)
            Assert.Equal("Ping", f.btnNext.Text)
            Assert.Equal("3", f.lblTotalTargets.Text)
            Assert.Equal(f.txtTimeOut.Text & "ms", f.lblTimeOut.Text)
            Assert.Equal("64 Bytes", f.lblPacketSize.Text)
        End Using
    End Sub

    <Fact>
    Public Sub P4_P6_PingReportsEachTargetAndExportsTheGrid()
        Dim xls As String = Path.Combine(Path.GetTempPath, "ping-export-" & Guid.NewGuid.ToString("N") & ".xls")
        Using f As Form1 = UI.Shown(New Form1)
            ' 203.0.113.5 (a documentation address) gets no echo reply here: each send times out.
            AddTargets(f, "localhost", "nosuchhost.invalid")
            f.dsPing.Tables("Targets").Rows.Add(f.dsPing.Tables("Targets").NewRow)
            AddTargets(f, "203.0.113.5")
            f.txtTimeOut.Text = CStr(f.txtTimeOut.MinValue)
            ToLastTab(f)
            f.btnNext.PerformClick()
            UI.WaitFor(Function() f.btnNext.Text = "Finished")
            Dim rows As DataRowCollection = f.dsPing.Tables("Targets").Rows
            Assert.Matches("^Responded in \d+ ms$", CStr(rows(0)("TargetStatus")))
            Assert.NotEqual("Unable to Resolve", CStr(rows(0)("TargetHostName")))
            Assert.Equal("127.0.0.1", CStr(rows(0)("TargetIP")))
            Assert.Equal("Host not Found", CStr(rows(1)("TargetStatus")))
            Assert.Equal("Complete", CStr(rows(1)("TargetAction")))
            Assert.Equal("Complete", CStr(rows(2)("TargetAction")))
            Assert.Equal("Request Timed Out", CStr(rows(3)("TargetStatus")))
            Assert.Equal("Complete", f.lblDeploymentProgress.Text)
            Assert.Equal(4, f.progOverall.Value)

            UI.OnFileDialog(xls)
            UI.Click(f.UltraLabel45)
            Dim text As String = UI.XlsText(xls)
            Assert.Contains("localhost", text)
            Assert.Contains("Responded in", text)
            Assert.Contains("Host not Found", text)
        End Using
    End Sub

    <Fact>
    Public Sub P5_PauseHoldsTheRunAndStopEndsIt()
        Using f As Form1 = UI.Shown(New Form1)
            AddTargets(f, "localhost", "localhost")
            ToLastTab(f)
            f.btnPauseResume.PerformClick()
            Assert.Equal("Resume", f.btnPauseResume.Text)
            f.btnNext.PerformClick()
            UI.Pump(700)
            Assert.True(IsDBNull(f.dsPing.Tables("Targets").Rows(0)("TargetStatus")))
            UI.OnMessageBox(DialogResult.Yes)
            f.btnStopDeployment.PerformClick()
            Assert.Equal("Ping Operation Cancelled", f.lblDeploymentProgress.Text)
            Assert.Equal("Finished", f.btnNext.Text)
            UI.Pump(300)
            Assert.True(IsDBNull(f.dsPing.Tables("Targets").Rows(1)("TargetStatus")))
        End Using
        Using f As Form1 = UI.Shown(New Form1)
            AddTargets(f, "localhost")
            ToLastTab(f)
            f.btnPauseResume.PerformClick()
            ' Begin Pinging, then Ping while that run is held: the one run goes on.
            f.btnBeginDeployment.PerformClick()
            f.btnNext.PerformClick()
            UI.Pump(300)
            f.btnPauseResume.PerformClick()
            Assert.Equal("Pause", f.btnPauseResume.Text)
            UI.WaitFor(Function() f.btnNext.Text = "Finished")
            Assert.Matches("^Responded in", CStr(f.dsPing.Tables("Targets").Rows(0)("TargetStatus")))
        End Using
    End Sub

    <Fact>
    Public Sub P7_HelpWithoutItsFileWritesAnEventLogEntry()
        Dim log As String = UI.EventLogFolder()
        Using f As Form1 = UI.Shown(New Form1)
            UI.Click(f.lblHelp)
        End Using
        Assert.Contains("Unable to launch help file", UI.AllText(log))
    End Sub

End Class
