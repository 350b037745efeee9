' Runs a remote software deployment from the main form and handles the related screens:
' scheduling, progress, pause, stop, logging and tray notifications. StartDeployment walks the
' rows of the Targets table and starts one BackgroundWorker per row, each carrying a
' RemoteInstall, until the number of running instances reaches AllowedInstances. Slots are freed
' by bgw1_RunWorkerCompleted, or by the timeout sweep in CanSpawnAnotherInstance, through
' SetInstances(-1). Worker progress comes back through bgw1_ProgressChanged to SetStatus, which
' updates the grid row. The form fields LastRow, IsPaused, IsStopped, arInstances and
' LogFileIsStarted are shared between the launch loop and the button handlers, which run between
' loop steps through Application.DoEvents.
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Sub StartDeployment()
        Dim bgInt As Integer
        Dim TimeOut As Integer

        ' Must run before the log header and the launch loop, which read the install settings
        ' shown on the form.
        SetInstallFileInfo()

        btnPauseResume.Visible = True
        btnStopDeployment.Visible = True
        pnlDeploymentProgActions.Visible = True
        AlreadyStartedOnce = True

        Me.lblDeploymentProgress.Text = "Deployment In Progress..."

        ' Writes the header only if no log has been started since the last StopLogFile, so
        ' resuming after a stop does not add a second header.
        StartLogFile()

        ' The loop begins at LastRow, the index of the first row an earlier call did not hand to a
        ' worker.
        Dim lr As Integer = Me.LastRow

        ' Row indexes are absolute, so the 10-row cap below counts from row 0, not from LastRow.
        ' For example, with LastRow = 8, only rows 8 and 9 are launched before the loop exits.
        For i As Integer = lr To dsRemoteInstall.Tables("Targets").Rows.Count - 1

            If i >= 10 Then
                MsgBox("This trial version is limited to 10 systems")
                Exit For
            End If

            Dim row As DataRow = dsRemoteInstall.Tables("Targets").Rows(i)

            ' Blocks until a slot is free. DoEvents lets bgw1_RunWorkerCompleted and the button
            ' handlers run on this UI thread while it waits, and each poll also runs the timeout
            ' sweep.
            While CanSpawnAnotherInstance() = False
                Application.DoEvents()
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While

            ' Pause is checked after a slot is found, so a pause holds only the next launch.
            ' Workers already running keep going.
            While Me.IsPaused = True
                Application.DoEvents()
                Threading.Thread.Sleep(20)
                Application.DoEvents()
            End While

            ' Checked after both waits, so a stop pressed while waiting prevents this row from
            ' launching.
            If Me.IsStopped = True Then Exit For

            ' A bare account name is qualified with the target's name. For example, "admin" on
            ' target "PC01" becomes "PC01\admin", while "CORP\admin" is used unchanged.
            If InStr(Me.txtUserName.Text, "\") <= 0 Then
                UserName = row("TargetName") & "\" & Me.txtUserName.Text
            Else
                UserName = Me.txtUserName.Text
            End If
            Password = Me.txtPassword.Text
            Dim htPwdParams As New ArrayList

            ' Converts the timeout to milliseconds. For example, 5 with type 1 (minutes) gives
            ' 300000. When no timeout is set, -1 is passed to RemoteInstall.
            If Me.chkUseTimeout.Checked = True Then
                Select Case CInt(Me.ddTimeoutType.Value)
                    Case 0 ' seconds
                        TimeOut = CInt(Me.txtTimeOut.Text) * 1000
                    Case 1 'minutes
                        TimeOut = CInt(Me.txtTimeOut.Text) * 60000
                    Case 2 'hours
                        TimeOut = CInt(Me.txtTimeOut.Text) * 3600000
                End Select
            Else
                TimeOut = -1
            End If

            ' A new worker is created for each row. It is kept in arThreads, which frmMain_Closing
            ' walks when the form closes.
            Dim bg As New ComponentModel.BackgroundWorker
            Me.arThreads.Add(bg)

            bg.WorkerSupportsCancellation = True

            AddHandler bg.DoWork, AddressOf bgw1_DoWork
            AddHandler bg.ProgressChanged, AddressOf bgw1_ProgressChanged
            AddHandler bg.RunWorkerCompleted, AddressOf bgw1_RunWorkerCompleted
            AddHandler bg.Disposed, AddressOf bgw1_Disposed

            Dim ri As New RemoteInstall(Me, row)
            ri.bg = bg
            ri.bgInt = bgInt
            ri.rowIndex = i

            ' Copy option indexes 1 and 3 mean the copied file is deleted after the install.
            ri.m_DeleteFileAfterInstall = IIf((Me.ddCopyOptions.SelectedIndex = 1) Or (Me.ddCopyOptions.SelectedIndex = 3), True, False)
            ' The shutdown option is set only when reboot is checked. Otherwise RemoteInstall
            ' keeps its own default.
            If Me.chkReboot.Checked = True Then
                ri.m_ShutdownOption = CType(Me.ddShutdownOption.Value, ShutDownOptions)
            End If
            ri.m_TimeOut = TimeOut
            ri.m_KillOnTimeout = Me.chkKillOnTimeOut.Checked

            ' Takes a slot before the worker starts. It is released by SetInstances(-1) in
            ' bgw1_RunWorkerCompleted or in the timeout sweep.
            SetInstances(1)

            ' Advanced before the launch, so a later call to StartDeployment resumes after this
            ' row.
            Me.LastRow = i + 1

            bg.WorkerReportsProgress = True
            bg.WorkerSupportsCancellation = True

            ' The start time recorded here is what CanSpawnAnotherInstance measures the timeout
            ' against.
            Dim bgInstance As New RemoteInstallInstance
            bgInstance.ri = ri
            bgInstance.starttime = Now
            bgInstance.bg = bg
            bgInstance.row = row
            Me.arInstances.Add(bgInstance)

            ' The RemoteInstall reaches bgw1_DoWork as e.Argument.
            bg.RunWorkerAsync(ri)

        Next

    End Sub

    ''' <summary>
    ''' Sweeps timed-out instances out of arInstances, then reports whether Instances is below
    ''' AllowedInstances. The timeout is recomputed from the form on each call, so changing it
    ''' mid-run affects running instances too.
    ''' </summary>
    Public Function CanSpawnAnotherInstance() As Boolean

        Dim timeout As Integer
        Dim st, ct As DateTime

        Dim arIndexesToRemove As New ArrayList

        If Me.chkUseTimeout.Checked = True Then
            Select Case CInt(Me.ddTimeoutType.Value)
                Case 0 ' seconds
                    timeout = CInt(Me.txtTimeOut.Text) * 1000
                Case 1 'minutes
                    timeout = CInt(Me.txtTimeOut.Text) * 60000
                Case 2 'hours
                    timeout = CInt(Me.txtTimeOut.Text) * 3600000
            End Select
        Else
            ' With no timeout set, the limit is 99999999 ms, which is about 27.8 hours.
            timeout = 99999999
        End If

        Try
            'look for timed out or complete instances
            For i As Integer = 0 To arInstances.Count - 1

                Dim ins As RemoteInstallInstance

                ins = CType(arInstances(i), RemoteInstallInstance)
                st = ins.starttime
                ct = Now
                Dim ts As TimeSpan = ct.Subtract(st)
                If ts.TotalMilliseconds >= timeout Then
                    ' Only incomplete instances are swept. Completed ones stay in arInstances, and
                    ' their slots are freed by bgw1_RunWorkerCompleted instead.
                    If ins.ri.IsComplete = False Then
                        arIndexesToRemove.Add(i)
                        SetInstances(-1)
                        Try
                            If Not ins.ri.Thr Is Nothing Then
                                ins.ri.Thr.Abort()
                            End If
                        Catch ex As Exception
                            MsgBox("thr: " & ex.Message)
                        End Try

                        Try
                            If Not ins.ri.Thr Is Nothing Then
                                ins.bg.CancelAsync()
                                ins.bg.Dispose()
                            End If
                        Catch ex As Exception
                            MsgBox("bg: " & ex.Message)
                        End Try

                        Try
                        Catch ex As Exception

                        End Try

                    End If

                End If
            Next

            ' Indexes are removed from last to first, so earlier indexes stay valid as the list
            ' shrinks.
            For i As Integer = arIndexesToRemove.Count - 1 To 0 Step -1
                arInstances.RemoveAt(arIndexesToRemove(i))
            Next

            arIndexesToRemove.Clear()
        Catch ex As Exception

        End Try


        ' Reached even if the sweep throws, because the outer Try swallows the error.
        If Instances < Me.AllowedInstances Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Called on the UI thread from bgw1_ProgressChanged. An Action with no case below leaves
    ''' TargetAction unchanged, but TargetStatus is still written. Errors are recorded in the log
    ''' instead of being raised.
    ''' </summary>
    Public Sub SetStatus(ByVal row As DataRow, ByVal Action As frmMain.ActionType, ByVal Status As String)

        Try
            Select Case Action
                Case ActionType.Copying
                    row("TargetAction") = "Copying Installation File"
                Case ActionType.Executing
                    row("TargetAction") = "Executing Installation"
                Case ActionType.InstallStarted
                    row("TargetAction") = "Installation Started"
                Case ActionType.Pinging
                    row("TargetAction") = "Pinging"

                Case ActionType.ShuttingDown
                    row("TargetAction") = "Shut Down"

            End Select


            row("TargetStatus") = Status

            Me.grdDeployProgress.Refresh()
        Catch ex As Exception
            WriteLine("An unexpected error occurred: " & ex.Message)


        End Try
    End Sub

    ''' <summary>
    ''' Uses the late-bound COM Scripting.FileSystemObject and returns its FolderExists result.
    ''' </summary>
    Public Function CheckFolderExists(ByVal sFolderName) As Boolean
        Dim oFileObj
        oFileObj = CreateObject("Scripting.FileSystemObject")

        If oFileObj.FolderExists(sFolderName) Then
            CheckFolderExists = True
            oFileObj = Nothing
            Exit Function
        Else
            CheckFolderExists = False
            oFileObj = Nothing
            Exit Function
        End If
    End Function

    Function StartLogFile()

        Try

            ' The flag is set before any writing happens, so a failed write still counts as
            ' started until StopLogFile clears it.
            If Me.LogFileIsStarted = True Then Exit Function

            Me.LogFileIsStarted = True

            Dim sw1 As System.IO.StreamWriter

            ' An existing log is appended to, so several deployments can share one file.
            If File.Exists(Me.LogFile) Then

                sw1 = File.AppendText(Me.LogFile)

            Else


                sw1 = File.CreateText(Me.LogFile)


            End If


            ' sw and sw1 refer to the same writer.
            Dim sw As System.IO.StreamWriter

            sw = sw1
            sw.WriteLine("***  Deployment Started " & Now.ToShortDateString & " " & Now.ToShortTimeString & "  ***")
            sw1.WriteLine("================================================")
            sw1.WriteLine("Install Package: " & Me.lblInstallPackage.Text)
            sw1.WriteLine("Installation Command: " & Me.lblInstallCommand.Text)
            sw1.WriteLine("Copy Install to Target: " & Me.lblCopyToTarget.Text)
            sw1.WriteLine("Total Target Computers: " & Me.lblTotalTargets.Text)
            sw1.WriteLine("Deployment Instances: " & Me.lblDeploymentInstances.Text)


            sw1.WriteLine("================================================")
            sw1.WriteLine()
            sw1.WriteLine("Computer Name, Action, Status")
            sw1.Close()

        Catch ex As Exception

        End Try

    End Function


    Function StopLogFile()
        Me.LogFileIsStarted = False
    End Function

    ''' <summary>
    ''' SyncLock on the form serializes writers. The file is opened and closed for each line, so it
    ''' is never held open between calls, and it is created if it is missing.
    ''' </summary>
    Public Function WriteLine(ByVal TextToWrite As String)

        SyncLock Me
        Try

            Dim sw1 As System.IO.StreamWriter

            If File.Exists(Me.LogFile) Then

                sw1 = File.AppendText(Me.LogFile)

            Else


                sw1 = File.CreateText(Me.LogFile)


            End If


            sw1.WriteLine(TextToWrite)
            sw1.Close()

        Catch ex As Exception

        End Try
        End SyncLock
    End Function

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopDeployment.Click

        If MessageBox.Show("Are you sure you want to stop the deployment? Doing so may cause unexpected results.", "Stop Deployment", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' Only stops further launches in StartDeployment. Running workers are not cancelled here.
        ' A paused loop is released too, or it would wait in its pause loop for a hidden Resume.
        Me.IsStopped = True
        Me.IsPaused = False

        ' Returns the form to the review page, re-enables every tab and relabels Next as Deploy,
        ' so the same targets can be deployed again from LastRow.
        Me.pnlReviewInformation.Visible = True
        Me.pnlDeployProgress.Visible = False

        Me.pnlDeployProgress.Dock = DockStyle.Fill

        Me.pnlReviewInformation.BringToFront()

        Me.lblDeploymentProgress.Text = "Deployment Stopped"

        WriteLine("+++  Deployment Cancelled " & Now.ToShortDateString & " " & Now.ToShortTimeString)

        Me.btnBack.Enabled = True

        Dim tab As UltraWinTabControl.UltraTab

        For Each tab In Me.TabCon1.Tabs
            tab.Enabled = True
        Next
        Me.btnNext.Text = "Deploy"
    End Sub

    Private Sub chkSkipStartPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkipStartPage.CheckedChanged

        If Me.chkSkipStartPage.Checked = True Then
            ' Turning the option off removes the stored value instead of writing False.
            SaveSetting("IxteVia", "Remote Software Installation Utility", "SkipStartPage", "True")
        Else
            DeleteSetting("IxteVia", "Remote Software Installation Utility", "SkipStartPage")
        End If

    End Sub


    Private Sub UltraLabel45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel45.Click 'export to excel
        ' The suggested file name is the package's base name with .xls. For example,
        ' C:\pkg\setup.msi suggests setup.xls.
        Me.sfdExcel.FileName = System.IO.Path.GetFileNameWithoutExtension(Me.LocalFilePath) & ".xls"
        If sfdExcel.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Me.sfdExcel.FileName.Length > 0 Then
                UltraGridExcelExporter1.Export(grdDeployProgress, Me.sfdExcel.FileName)
            End If
        End If
    End Sub

    Private Sub chkSchedule_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSchedule.CheckedChanged
        Me.grpSchedule.Enabled = chkSchedule.Checked
    End Sub

    ''' <summary>
    ''' Returns the time until the next h:m as a whole number of Interval units. For example, at
    ''' 22:00 with h=8 and m=30, today's 08:30 has passed, so tomorrow's is used, and with minutes
    ''' the result is 630.
    ''' </summary>
    Private Function GetWaitTime(ByVal h As Integer, ByVal m As Integer, ByVal Interval As DateInterval) As Integer 'minutes

        Dim d1 As New DateTime
        Dim d2 As New DateTime


        d1 = DateTime.Now
        d2 = New DateTime(Now.Year, Now.Month, Now.Day, h, m, 0, 0)
        If d2 < Now Then d2 = d2.AddDays(1)

        Return CInt(DateDiff(Interval, d1, d2).ToString)

    End Function

    Private Sub tmrWait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWait.Tick

        ' Stopped first so the deployment starts only once; the countdown ends with it.
        tmrWait.Stop()
        ' Stopping the countdown here keeps Timer1 from updating the label after the deployment
        ' has begun.
        Me.Timer1.Stop()

        Me.btnNext.Text = "Finished"

        Me.pnlReviewInformation.Visible = False
        Me.pnlCountDown.Visible = False


        Me.pnlDeployProgress.Dock = DockStyle.Fill


        Me.pnlDeployProgress.Visible = True

        Me.pnlDeployProgress.BringToFront()

        ' The progress panel is shown first so the grid is visible while the launch loop runs
        ' inside this tick.
        StartDeployment()


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim wt As TimeSpan

        ' The timer is disabled while the label is rebuilt and re-enabled afterward.
        Me.Timer1.Enabled = False

        ' Remaining time is the scheduled date and the start time parsed together, minus now.
        wt = CDate(Me.calScheduleDate.Text & " " & Me.StartTime.Text).Subtract(Now)

        ' Formats the time as HH:MM:SS, padding each part to two digits. For example, 2 h 5 m 7 s
        ' gives TotalHours 2.085…, which is cut at the "." to "2", so the result is "02:05:07".
        Me.lblCountDown.Text = IIf(Math.Round(wt.TotalHours).ToString.Length <= 1, "0" & wt.TotalHours.ToString.Split(".")(0), wt.TotalHours.ToString.Split(".")(0)) & ":" & IIf(wt.Minutes.ToString.Length <= 1, "0" & wt.Minutes, wt.Minutes) & ":" & IIf(wt.Seconds.ToString.Length <= 1, "0" & wt.Seconds, wt.Seconds)

        Me.Timer1.Enabled = True
        Me.ntfyScheduledInstall.Text = "Install will begin in " & Me.lblCountDown.Text

    End Sub


    ''' <summary>
    ''' Resets the log flag, so the next deployment writes a new header, and sets overall progress
    ''' to the full target count.
    ''' </summary>
    Sub DeploymentCompleted()

        Me.pnlDeploymentProgActions.Visible = False

        Me.lblDeploymentProgress.Text = "Deployment Complete"

        StopLogFile()

        Me.progOverall.Value = Me.grdTargetList.Rows.Count

        Me.btnBack.Enabled = True
        Me.btnNext.Enabled = True

        Dim tab As UltraWinTabControl.UltraTab

        For Each tab In Me.TabCon1.Tabs
            tab.Enabled = True
        Next

    End Sub

    Private Sub btnStartNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartNow.Click

        ' Stops the countdown and the scheduled start, so neither runs after the deployment starts.
        Me.Timer1.Stop()
        Me.tmrWait.Stop()

        Me.lblCountDown.Text = "00:00:00"

        Me.pnlReviewInformation.Visible = False
        Me.pnlCountDown.Visible = False

        Me.pnlDeployProgress.Dock = DockStyle.Fill

        Me.pnlDeployProgress.Visible = True

        Me.pnlDeployProgress.BringToFront()

        ' The progress panel is shown before the launch loop starts, matching tmrWait_Tick.
        StartDeployment()

    End Sub

    ''' <summary>
    ''' Cancels a scheduled deployment before it starts by stopping both timers, logging the
    ''' cancellation and returning to the review page.
    ''' </summary>
    Private Sub btnCancelDeployment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDeployment.Click

        If MessageBox.Show("Are you sure you want to cancel this deployment?", "Cancel Deployment", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Me.Timer1.Stop()
        Me.tmrWait.Stop()
        Me.lblCountDown.Text = "00:00:00"

        Me.pnlReviewInformation.Visible = True
        Me.pnlDeployProgress.Visible = False

        Me.pnlDeployProgress.Dock = DockStyle.Fill

        Me.pnlReviewInformation.BringToFront()

        WriteLine("+++  Deployment Cancelled " & Now.ToShortDateString & " " & Now.ToShortTimeString)
        ' Clears the log flag so a later StartDeployment writes a fresh header.
        StopLogFile()

        Me.btnBack.Enabled = True
        Me.btnNext.Enabled = True

        Me.btnNext.Text = "Deploy"

        Dim tab As UltraWinTabControl.UltraTab

        For Each tab In Me.TabCon1.Tabs
            tab.Enabled = True
        Next
    End Sub

    Private Sub btnPauseResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPauseResume.Click

        ' The button text holds the pause state. IsPaused is read only by the StartDeployment
        ' loop, so running workers are not paused.
        If Me.btnPauseResume.Text = "Pause" Then
            Me.IsPaused = True
            Me.btnPauseResume.Text = "Resume"
            WriteLine("+++  Deployment Paused " & Now.ToShortDateString & " " & Now.ToShortTimeString)

        Else
            Me.IsPaused = False
            Me.btnPauseResume.Text = "Pause"
            WriteLine("+++  Deployment Resumed " & Now.ToShortDateString & " " & Now.ToShortTimeString)

        End If
    End Sub

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' When minimized, the tray icon is shown. While a scheduled countdown is running, a
        ' balloon gives the scheduled time and the taskbar button is hidden, so the tray icon is
        ' the way back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.ntfyScheduledInstall.Visible = True
            If Me.chkSchedule.Checked = True AndAlso Me.Timer1.Enabled = True Then
                Me.ntfyScheduledInstall.ShowBalloon(UltraNotifyIcon.NotifyIcon.EBalloonIcon.Info, "Remote Software Installation Utility is still running." & vbLf & vbCr & "Scheduled to install " & Me.lblInstallPackage.Text & " at " & Me.lblScheduledTime.Text, "Remote Software Installation Utility", 15000)

                Me.ShowInTaskbar = False
            Else
                ' This balloon appears on every minimize until a balloon click stores
                ' HasSeenMinPopUp.
                If GetSetting("IxteVia", "Remote Software Installation Utility", "HasSeenMinPopUp", "False") = False Then
                    Me.ntfyScheduledInstall.ShowBalloon(UltraNotifyIcon.NotifyIcon.EBalloonIcon.Info, "Remote Software Installation Utility is still running." & vbLf & vbCr & "Click here to not see this message again.", "Remote Software Installation Utility", 15000)
                End If
                Me.ShowInTaskbar = True
            End If
        Else
            Me.ShowInTaskbar = True
            Me.ntfyScheduledInstall.Visible = False
        End If


    End Sub

    Private Sub ntfyScheduledInstall_BalloonClick(ByVal sender As Object) Handles ntfyScheduledInstall.BalloonClick
        SaveSetting("IxteVia", "Remote Software Installation Utility", "HasSeenMinPopUp", "True")
    End Sub

    Private Sub ntfyScheduledInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntfyScheduledInstall.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ntfyScheduledInstall_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntfyScheduledInstall.DoubleClick

        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub chkUseTimeout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseTimeout.CheckedChanged
        Me.gbTimeOut.Enabled = Me.chkUseTimeout.Checked
    End Sub

    Private Sub chkReboot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReboot.CheckedChanged

        Me.ddShutdownOption.Enabled = Me.chkReboot.Checked


    End Sub

    Private Sub lblViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblViewLog.Click
        Try
            If File.Exists(Me.LogFile) = False Then
                MsgBox("Log file not found.", MsgBoxStyle.OkOnly, "Log File")
                Exit Sub
            End If
            ' Opens the log with the program associated with its file type.
            Process.Start(Me.LogFile)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            For Each thr As Threading.Thread In Me.arThreads
                Try
                    thr.Abort()
                Catch ex As Exception

                End Try
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgw1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Exceptions from Install are swallowed, so RunWorkerCompleted is
    ''' raised without an error.
    ''' </summary>
    Private Sub bgw1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim ri As RemoteInstall = e.Argument
        Try
            ri.Install()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgw1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' UserState must be a StatusMsg. The cast sits outside the Try, so any other value raises
        ' here.
        Dim st As StatusMsg = CType(e.UserState, StatusMsg)
        Try
            ' This handler runs on the UI thread, so SetStatus may touch the grid.
            Me.SetStatus(st.row, st.Action, st.Status)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread when the worker ends and frees its slot, unless the timeout sweep in
    ''' CanSpawnAnotherInstance already removed the instance and freed the slot there.
    ''' </summary>
    Private Sub bgw1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' The instance is matched by worker reference and is not removed from arInstances. An
        ' instance already removed by the timeout sweep frees no second slot here.
        For Each ins As RemoteInstallInstance In Me.arInstances
            If ins.bg Is sender Then SetInstances(-1)
        Next
        ' Disposing raises Disposed, which is handled by the empty bgw1_Disposed.
        sender.dispose()
    End Sub

    ''' <summary>
    ''' Toggles the Save and Load labels. Clicking a new label shows the panel in UltraGroupBox2
    ''' whose Tag matches it and bolds the label, while clicking the selected label again hides
    ''' Panel46 and clears the selection.
    ''' </summary>
    Private Sub lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSave.Click, lblLoad.Click
        Me.LoadSavedItems()

        Dim thisLbl As UltraLabel = sender

        If thisLbl IsNot Me.SelectedLbl Then
            Dim p As Panel
            Try
                ' On the first click SelectedLbl is Nothing, and the Try absorbs the error from
                ' reading it.
                Me.SelectedLbl.Appearance.FontData.Bold = DefaultableBoolean.False
            Catch ex As Exception

            End Try

            Me.SelectedLbl = thisLbl
            ' The loop variable is typed Panel, so every control in UltraGroupBox2 must be a
            ' Panel.
            For Each p In Me.UltraGroupBox2.Controls
                If p.Tag = thisLbl.Tag Then
                    p.Visible = True
                    p.Dock = DockStyle.Fill
                    p.BringToFront()
                Else
                    p.Visible = False
                End If

            Next
            Me.Panel46.Visible = True
            thisLbl.Appearance.FontData.Bold = DefaultableBoolean.True
        Else

            thisLbl.Appearance.FontData.Bold = DefaultableBoolean.False
            Me.Panel46.Visible = False
            Me.SelectedLbl = Nothing
        End If

    End Sub

End Class
