Imports System.ComponentModel, System.Security.Permissions, Microsoft.Win32, System.IO, System.Threading
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one result column per checked category. Query columns are named "&lt;Win32Object&gt; -
    ''' &lt;ItemName&gt;", e.g. "Service - Spooler".
    ''' </summary>
    Private Sub BuildResultsTable()
        'Loop Through all selected items and add them to the RemoteInstallations Dataset
        Dim drCurrent As DataRow
        If chkFileSystem.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.File Then
                        Try
                            ' Adding a column name that already exists throws, and the catch skips
                            ' it. A second run therefore keeps the columns from the first instead
                            ' of failing.
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex2 As Exception
                            'The column is already visible/additable
                        End Try
                    End If
                End If
            Next
        End If
        If chkRegistry.Checked Then
            Try
                ' Registry and file-read results each use a single fixed column, not one per
                ' selection.
                dsResults.Tables("Results").Columns.Add(New DataColumn("Registry - Value"))
            Catch ex3 As Exception

            End Try
           
        End If
        If chkServices.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.Service Then
                        Try
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex5 As Exception
                            'the column is already addable/visible
                        End Try
                    End If
                End If
            Next
        End If
        If chkComputer.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.Computer Then
                        Try
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex6 As Exception
                            'the column is already visible/addable
                        End Try
                    End If
                End If
            Next
        End If
        If chkOS.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.OS Then
                        Try
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex7 As Exception
                            'The column is already visible/addable
                        End Try
                    End If
                End If
            Next
        End If
        If chkNetwork.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.Network Then
                        Try
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex8 As Exception
                            'The column is already visible/addable
                        End Try
                    End If
                End If
            Next
        End If
        If chkPrinters.Checked Then
            For Each drCurrent In dsRemoteInstall.Tables("QuerySelections").Rows
                If drCurrent("Collect") = True Then
                    If drCurrent("Win32Object") = Win32Object.Printer Then
                        Try
                            dsResults.Tables("Results").Columns.Add(New DataColumn(CStr(CType(drCurrent("Win32Object"), Win32Object).ToString + " - " & drCurrent("ItemName"))))
                        Catch ex9 As Exception
                            'The column is already visible/addable
                        End Try
                    End If
                End If
            Next
        End If
        If chkReadTextFile.Checked Then
            Try
                dsResults.Tables("Results").Columns.Add(New DataColumn("Read File Result"))
            Catch ex4 As Exception

            End Try
           
        End If
    End Sub

    ''' <summary>
    ''' Puts a space before every capital letter, e.g. "FreeSpace" becomes " Free Space" and then
    ''' "Free Space" after Trim. Consecutive capitals are split too: "OSName" becomes "O S Name".
    ''' </summary>
    Function SplitWords(ByVal sText As String) As String
        Dim c As Char, strResult As String

        For Each c In sText
            If Char.IsUpper(c) Then
                strResult = strResult & " " 'Add a space before each capital letter.
            End If

            strResult = strResult & c. _
            ToString 'Adds the current character to the string
        Next c

        Return Trim(strResult) 'Removes the first Space (Trim removes any leading and trailing spaces)

    End Function

    Private Sub lblViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblViewLog.Click
        Try
            ' Opens the log with its associated program. Any failure to start it is ignored.
            If File.Exists(LogFile) = False Then
                MsgBox("Log file not found.", , "Log File")
            Else
                Process.Start(LogFile)
            End If
        Catch ex As Exception

        End Try
       
    End Sub
    ''' <summary>
    ''' Worker results come in here and are held in MyQueue until tmrQueue_Tick copies them into
    ''' dsResults.
    ''' </summary>
    Public Sub InsertIntoQueue(ByVal dr As DataRow)

        'Make sure that the queue isn't already being emptied
        While IsEmptyingQueue
            'Only one thread at a time can enqueue data using this routine
            Application.DoEvents()
            ' Waits while tmrQueue_Tick is enumerating MyQueue, because enqueuing during that For
            ' Each would invalidate the enumeration. DoEvents keeps the form responsive while
            ' waiting.
            Thread.Sleep(20)
            Application.DoEvents()
        End While
        Try
            ' A Nothing row is dropped rather than queued.
            If dr Is Nothing Then Exit Sub
        Catch ex As Exception

        End Try
        Try
            If dr Is DBNull.Value Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        SyncLock Me
        MyQueue.Enqueue(dr)
        End SyncLock

    End Sub

    Private Sub tmrQueue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrQueue.Tick
        ' The timer is stopped during the drain so that DoEvents calls elsewhere cannot start a
        ' second tick on top of this one.
        tmrQueue.Stop()
        IsEmptyingQueue = True
        Dim drNew As DataRow

        ' Binding is suspended and load mode is on while rows are added in bulk, so the bound grid
        ' does not refresh for every row. The query workers write the tables under the same lock.
        SyncLock Me
        Me.BindingContext(dsResults, "Results").SuspendBinding()
        dsResults.Tables("Results").BeginLoadData()
        For Each drNew In MyQueue
            Try
                ' A row that cannot be added, for example one already in the table, is skipped so
                ' that the rest of the batch still loads.
                dsResults.Tables("Results").Rows.Add(drNew)
            Catch ex2 As Exception
                'nothing.
            End Try
        Next
        dsResults.Tables("Results").EndLoadData()
        Me.BindingContext(dsResults, "Results").ResumeBinding()
        ' The queue is cleared only after the loop, because a queue cannot be changed while it is
        ' being enumerated.
        MyQueue.Clear()
        End SyncLock
        IsEmptyingQueue = False
        tmrQueue.Start()
    End Sub

    Public Sub StartQuery()
        'Start the queue to add results to the dataset
        tmrQueue.Enabled = True
        tmrQueue.Start()
        btnPauseResume.Visible = True
        btnStopDeployment.Visible = True
        pnlDeploymentProgActions.Visible = True
        AlreadyStartedOnce = True
        lblDeploymentProgress.Text = "Query In Progress..."
        StartLogFile()
        'First, we build the the column and datasets based upon whether or not they
        'will actually even be checked and retrieved.
        BuildResultsTable()

        pnlReviewInformation.Visible = False
        pnlDeployProgress.Dock = DockStyle.Fill
        pnlDeployProgress.BringToFront()
        pnlDeployProgress.Visible = True

        Timer1.Enabled = True
        Timer1.Start()

        ' Starts at LastRow, so a resumed run begins at the last target that was started rather
        ' than at row 0.
        Dim LoopStart As Integer = LastRow
        For i As Integer = LoopStart To dsRemoteInstall.Tables("Targets").Rows.Count - 1
            ' The loop ends at the eleventh target (index 10); later rows are not queried.
            If i >= 10 Then
                MsgBox("The trial version is limited to 10 systems")
                Exit For
            End If
            Dim cThread As QueryThread
            cThread = New QueryThread
            Dim c As BackgroundWorker
            Dim rRemoteQuery As RemoteQuery


            Dim DR As DataRow
            DR = dsRemoteInstall.Tables("Targets").Rows(i)

            'First, we make sure we can start a new instance
            While CanSpawnAnotherInstance() = False
                'We do this so we can be processing the queue while we wait for new instance to start
                Application.DoEvents()
                ' Blocks until fewer than AllowedInstances queries are running. DoEvents lets both
                ' timers keep draining results and checking timeouts meanwhile.
                Thread.Sleep(100)
                Application.DoEvents()
            End While
            While IsPaused And Not IsStopped
                'We do this so we can be processing the queue while we wait for new instance to start
                Application.DoEvents()
                ' While paused, no new target is started. Workers that are already running are not
                ' affected here.
                Thread.Sleep(20)
                Application.DoEvents()
            End While
            If IsStopped = True Then
                Exit For
            End If
            ' A name containing "\" is used as given, e.g. "DOMAIN\admin". Otherwise it is
            ' qualified with the target, e.g. "PC01" and "admin" give "PC01\admin".
            If InStr(txtUserName.Text, "\") > 0 Then
                UserName = txtUserName.Text
            Else
                UserName = DR("TargetName") & "\" & txtUserName.Text
            End If
            Password = txtPassword.Text


            ' Disposes any tracked worker that is no longer busy. Errors from one worker do not
            ' stop the loop.
            For MyCount As Integer = 0 To arThreads.Count - 1
                Dim qt As QueryThread
                qt = arThreads.Item(MyCount)
                Try
                    If qt.bgw.IsBusy = False Then
                        qt.bgw.CancelAsync()
                        qt.bgw.Dispose()
                    End If
                Catch ex2 As Exception

                End Try

            Next
            c = New BackgroundWorker
            c.WorkerSupportsCancellation = True
            arThreads.Add(cThread)

            AddHandler c.DoWork, AddressOf bgw1_DoWork
            AddHandler c.ProgressChanged, AddressOf bgw1_ProgressChanged
            AddHandler c.RunWorkerCompleted, AddressOf bgw1_RunWorkerCompleted
            AddHandler c.Disposed, AddressOf bgw1_Disposed
            'First, we must collect the items that were selected, and establish them in a query statement
            rRemoteQuery = New RemoteQuery(Me, DR)
            rRemoteQuery.bg = c
            rRemoteQuery.rowIndex = i
            ' The timeout is in minutes and defaults to 1 when empty. Timer1_Tick multiplies it by
            ' 60000, e.g. 5 gives 300000 ms. Text that is not numeric fails the conversion here.
            rRemoteQuery.Timeout = IIf(txtTimeout.Text = "", 1, txtTimeout.Text)
            rRemoteQuery.qt = cThread
            cThread.bgw = c
            cThread.row = DR
            cThread.rq = rRemoteQuery
            ' startTime is what Timer1_Tick measures this thread's running time from.
            cThread.startTime = Now()

            SetInstances(1)
            ' LastRow is updated before the worker starts, so stop and resume pick up from this
            ' target.
            LastRow = i
            c.RunWorkerAsync(rRemoteQuery)
        Next
    End Sub

    Private Sub bgw1_Disposed(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    'Sub to insert into our datatables
    Private Sub bgw1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim rRemoteQuery As RemoteQuery
        rRemoteQuery = e.Argument


        Try
            ' Exceptions from the query are swallowed, so the worker always completes without an
            ' error result.
            rRemoteQuery.QuerySystem()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgw1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

    End Sub

    Private Sub bgw1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

    End Sub
    Public Function CanSpawnAnotherInstance() As Boolean
        'We should test to make sure the number of allowed instances does not exceed the number of decided by the user via the slider
        If Instances < AllowedInstances Then
            Return True
        Else
            Return False
        End If

    End Function



    Private Sub UltraLabel45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel45.Click
        ' The suggested export name is the LocalFilePath file name with an .xls extension. The
        ' export happens only when the dialog returns OK with a non-empty name.
        sfdExcel.FileName = Path.GetFileNameWithoutExtension(LocalFilePath) & ".xls"
        Dim dr As DialogResult
        dr = sfdExcel.ShowDialog()

        If dr = System.Windows.Forms.DialogResult.OK AndAlso sfdExcel.FileName.Length > 0 Then
            UltraGridExcelExporter1.Export(grdDeployProgress, sfdExcel.FileName)
        End If
    End Sub

    Private Sub btnBeginDeployment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeginDeployment.Click
        ' The instance count and the pause and stop flags are reset on every start, including a
        ' resume.
        Instances = 0
        IsPaused = False
        IsStopped = False

        If AlreadyStartedOnce = True Then
            Dim q As MsgBoxResult = MsgBox("Do you want to resume where you left off?", MsgBoxStyle.YesNo)
            ' Answering No clears all target statuses and restarts from the first row. Answering
            ' Yes keeps LastRow so that StartQuery continues from it.
            If q = MsgBoxResult.No Then
                progOverall.Value = 0
                'Need to reset all rows
                For Each MyRow As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTargetList.Rows
                    MyRow.Cells("TargetAction").Value = ""
                    MyRow.Cells("TargetStatus").Value = ""
                Next
                LastRow = 0
                RestartingQuery = True

            Else
                RestartingQuery = False

            End If

        End If
        btnNext.Text = "Finished"
        pnlReviewInformation.Visible = False
        pnlDeployProgress.Dock = DockStyle.Fill
        pnlDeployProgress.Visible = True
        pnlDeployProgress.BringToFront()
        StartQuery()
    End Sub

    Private Sub btnViewResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewResults.Click
        Try
            ' The results form is created only once, while frmQ is Nothing, and is then reused.
            If frmQ Is Nothing Then
                frmQ = New frmQueryResults
                frmQ.ds = dsResults
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        frmQ.Show()

    End Sub

    Private Sub pnlReviewInformation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlReviewInformation.VisibleChanged
        If pnlReviewInformation.Visible = True Then
            'This is a bit reduntant, but does the trick
            lblTotalTargets.Text = grdTargetList.Rows.Count.ToString("N0")
        End If
    End Sub


    Private Sub chkSkipStartPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkipStartPage.CheckedChanged
        If chkSkipStartPage.Checked = True Then
            SaveSetting("IxteVia", "Remote System Query Utility", "SkipStartPage", "True")
        Else
            DeleteSetting("IxteVia", "Remote System Query Utility", "SkipStartPage")

        End If

    End Sub

 
    Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ' Each tracked entry is aborted on its own. A failure on one is ignored so that
            ' closing the form continues.
            For Each ThreadToStop As Thread In arThreads
                Try
                    ThreadToStop.Abort()
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnPauseResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPauseResume.Click
        ' The button text is what holds the pause state. Pause and resume are both written to the
        ' log.
        If btnPauseResume.Text = "Pause" Then
            IsPaused = True
            btnPauseResume.Text = "Resume"
            WriteLine("+++  Query Paused " & Now.ToShortDateString & " " & Now.ToShortTimeString)

        Else
            IsPaused = False
            btnPauseResume.Text = "Pause"
            WriteLine("+++  Query Resumed " & Now.ToShortDateString & " " & Now.ToShortTimeString)

            'We do not complete the pausing procedures until all threads have ended.
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopDeployment.Click
        Dim dlRes As DialogResult
        Dim tabCurrent As UltraTab

        dlRes = MessageBox.Show("Are you sure you want to stop the query? Doing so may cause unexpected results.", "Stop Query", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        If dlRes = System.Windows.Forms.DialogResult.Yes Then
            ' IsStopped makes StartQuery leave its loop before the next target is launched.
            IsStopped = True

            pnlReviewInformation.Visible = True
            pnlDeployProgress.Visible = False
            pnlDeployProgress.Dock = DockStyle.Fill
            pnlReviewInformation.BringToFront()
            lblDeploymentProgress.Text = "Query Stopped"
            WriteLine("+++  Query Stopped by User Request " & Now.ToShortDateString & " " & Now.ToShortTimeString)
            btnBack.Enabled = True
            For Each tabCurrent In TabCon1.Tabs
                tabCurrent.Enabled = True
            Next
            btnNext.Text = "Query"

        End If


    End Sub

    Public Sub DeploymentCompleted()
        pnlDeploymentProgActions.Visible = False
        lblDeploymentProgress.Text = "Query Complete"

        StopLogFile()
        ' Sets the progress bar to the target count so that it shows as full on completion.
        progOverall.Value = grdTargetList.Rows.Count
        btnBack.Enabled = True
        btnNext.Enabled = True
        Dim tabCurrent As UltraTab
        For Each tabCurrent In TabCon1.Tabs
            tabCurrent.Enabled = True
        Next

    End Sub


    ''' <summary>
    ''' LogFileIsStarted limits the header to one write per run; StopLogFile clears it. The file is
    ''' appended to when it exists and created otherwise.
    ''' </summary>
    Public Function StartLogFile()
        Try
            If LogFileIsStarted = False Then
                LogFileIsStarted = True
                Dim objWriter As StreamWriter
                If File.Exists(LogFile) Then
                    objWriter = File.AppendText(LogFile)
                Else
                    objWriter = File.CreateText(LogFile)
                End If

                objWriter.WriteLine("***  Query Started " & Now.ToShortDateString & " " & Now.ToShortTimeString & "  ***")
                objWriter.WriteLine("================================================")
                objWriter.WriteLine("Total Target Computers: " & lblTotalTargets.Text)
                objWriter.WriteLine("Query Instances: " & lblDeploymentInstances.Text)

                objWriter.WriteLine("================================================")
                objWriter.WriteLine()
                ' Column header for the comma-separated lines that follow.
                objWriter.WriteLine("Computer Name, Action, Status")
                objWriter.Close()
            End If
        Catch ex As Exception

        End Try

    End Function

    Public Function StopLogFile()
        LogFileIsStarted = False

    End Function

    ''' <summary>
    ''' Opens and closes the log on every call so the file is not held open between writes. Write
    ''' errors are ignored.
    ''' </summary>
    Public Function WriteLine(ByVal TextToWrite As String)
        SyncLock Me
        Try
            Dim objWriter As StreamWriter
            If File.Exists(LogFile) Then
                objWriter = File.AppendText(LogFile)
            Else
                objWriter = File.CreateText(LogFile)
            End If

            objWriter.WriteLine(TextToWrite)
            objWriter.Close()
        Catch ex As Exception

        End Try
        End SyncLock

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped while scanning so the tick cannot overlap itself, and restarted at the end.
        Timer1.Stop()
        Dim Current As QueryThread
        Dim tsTimeSpan As TimeSpan
        Dim t1, t2 As DateTime
        Dim iMaxThreadTime As Integer = CInt(IIf(txtTimeout.Text = "", 1, txtTimeout.Text)) * 60000
        'Check to make sure that none of them have run longer than the timeout
        Dim arThreadsToBeRemoved As New ArrayList

        For mycount As Integer = 0 To arThreads.Count - 1
            Current = arThreads.Item(mycount)

            ' Finished threads are collected for removal. Unfinished ones are checked against the
            ' timeout.
            If Current.isComplete = False Then
                'Testing for which threads are still going
                t1 = CType(Current.startTime, DateTime)
                t2 = Now()
                tsTimeSpan = t2.Subtract(t1)

                If tsTimeSpan.TotalMilliseconds >= iMaxThreadTime Then
                    'If the difference in time is greater than the time alloted...kill it
                    'end thread and make as a complete thread
                    Try
                        ' A thread over the timeout is cancelled, marked with an error status, and
                        ' dropped from tracking.
                        Current.bgw.CancelAsync()
                        Current.bgw.Dispose()

                    Catch ex As Exception

                    End Try
                    Try
                        Current.dr("Status") = "An error occurred: The query thread did not complete within a " & iMaxThreadTime / 60000 & " minute time frame and was terminated."
                        Current.row("TargetStatus") = "An error occurred: The query thread did not complete within a " & iMaxThreadTime / 60000 & " minute time frame and was terminated."

                    Catch ex As Exception

                    End Try
                    arThreadsToBeRemoved.Add(Current)
                End If
            Else
                arThreadsToBeRemoved.Add(Current)
            End If
        Next
        ' Removal happens in a separate pass because arThreads cannot be changed while the loop
        ' above indexes it.
        For mycount As Integer = 0 To arThreadsToBeRemoved.Count - 1
            Try
                arThreads.Remove(arThreadsToBeRemoved.Item(mycount))
            Catch ex As Exception

            End Try
        Next
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' The registry string is rebuilt whenever the hive, key path or value changes.
    ''' </summary>
    Private Sub ddRegistryHive_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddRegistryHive.ValueChanged
        MakeRegString()
    End Sub

    Private Sub txtKeyPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyPath.TextChanged, txtValue.TextChanged
        MakeRegString()
    End Sub


End Class
