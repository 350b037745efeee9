Imports System.IO
Imports System.Threading

''' <summary>
''' Installs the package on one target: ping, copy it to the target's administrative share, start
''' it through WMI, wait for it, then delete it and log off, restart or shut down when asked.
''' Install runs on a BackgroundWorker thread; each step goes to the grid through ReportProgress
''' (SetStatus on the UI thread) and to the log file.
''' </summary>
Public Class RemoteInstall

    Private m_frm As frmMain
    Private row As DataRow
    Private wmi As WMIQuery
    Private TargetName As String
    Private LastAction As frmMain.ActionType

    ' Read from the form in New, on the UI thread: UserName and Password change for the next target
    ' while this one runs.
    Private UserName As String
    Private Password As String
    Private UseCredentials As Boolean
    Private InstallFile As String
    Private LocalFilePath As String
    Private CopyInstallFile As Boolean
    Private OverwriteExisting As Boolean
    Private CommandLine As String

    Public bg As System.ComponentModel.BackgroundWorker
    Public bgInt As Integer
    Public rowIndex As Integer
    Public m_DeleteFileAfterInstall As Boolean
    Public m_ShutdownOption As ShutDownOptions = ShutDownOptions.NoShutDown
    ''' <summary>
    ''' Milliseconds to wait for the installation to end; -1 waits without limit.
    ''' </summary>
    Public m_TimeOut As Integer = -1
    Public m_KillOnTimeout As Boolean
    Public IsComplete As Boolean = False
    ''' <summary>
    ''' The thread that waits for the installation to end. Aborting it ends the wait early; Install
    ''' then treats an installation still running as timed out.
    ''' </summary>
    Public Thr As Thread

    Public Sub New(ByVal frm As frmMain, ByVal grow As DataRow)
        m_frm = frm
        row = grow

        UserName = m_frm.UserName
        Password = m_frm.Password
        UseCredentials = (m_frm.optAccount.CheckedIndex = 1)
        InstallFile = m_frm.InstallFile
        LocalFilePath = m_frm.LocalFilePath
        CopyInstallFile = m_frm.CopyInstallFile
        ' Copy options 2 and 3 overwrite an existing file on the target.
        OverwriteExisting = (m_frm.ddCopyOptions.SelectedIndex >= 2)
        CommandLine = """" & InstallFile & """ " & m_frm.txtCMDOptions.Text
    End Sub

    Public Sub Install()
        Dim Destination As String = ""
        Dim StillRunning As Boolean = False
        Dim Result As UInt32
        Dim ProcessId As UInt32
        Dim os As ROOT.CIMV2.OperatingSystem

        Try
            TargetName = row("TargetName").ToString.Trim

            ReportStatus(frmMain.ActionType.Pinging, "Pinging")
            If Not m_frm.IsAvailable(TargetName) Then
                ReportStatus(frmMain.ActionType.Pinging, "Unavailable")
                Exit Sub
            End If

            ' Connected before the copy, so a target that refuses the connection gets no package.
            ReportStatus(frmMain.ActionType.Executing, "Connecting")
            If UseCredentials Then
                wmi = New WMIQuery(TargetName, UserName, Password)
            Else
                wmi = New WMIQuery(TargetName, Nothing, Nothing)
            End If
            If Not wmi.IsConnected Then
                ReportStatus(frmMain.ActionType.Executing, "Unable to connect: " & wmi.GetLastError)
                Exit Sub
            End If

            ' The drive colon becomes the administrative share: C:\Temp\setup.exe on PC01 is
            ' copied to \\PC01\C$\Temp\setup.exe.
            If CopyInstallFile Then
                Destination = "\\" & TargetName & "\" & InstallFile.Replace(":", "$")
                ReportStatus(frmMain.ActionType.Copying, "Copying to " & Destination)
                Dim cp As New CopyFileEx
                If cp.CopyFile(LocalFilePath, Destination, OverwriteExisting, rowIndex) <> CopyFileResults.Success Then
                    ReportStatus(frmMain.ActionType.Copying, "Unable to copy the installation file to " & Destination)
                    Exit Sub
                End If
                ReportStatus(frmMain.ActionType.Copying, "Copy Complete")
            End If

            ' Win32_Process.Create is a static method bound on the shared StaticScope, so setting
            ' the scope and creating the process are done under one lock.
            os = wmi.GetWMIOperatingSystem()
            ReportStatus(frmMain.ActionType.Executing, CommandLine)
            SyncLock GetType(ROOT.CIMV2.Process)
                ROOT.CIMV2.Process.StaticScope = os.Scope
                Result = ROOT.CIMV2.Process.Create(CommandLine, Nothing, Nothing, ProcessId)
            End SyncLock
            If Result <> 0 Then
                ReportStatus(frmMain.ActionType.Executing, "Unable to start the installation: Return Value " & Result)
                Exit Sub
            End If
            ReportStatus(frmMain.ActionType.InstallStarted, "Process ID " & ProcessId)

            wmi.ProcessName = Path.GetFileName(InstallFile)
            Thr = New Thread(AddressOf WaitForInstall)
            Thr.Start()
            If Thr.Join(m_TimeOut) AndAlso Not wmi.ProcessExist(wmi.ProcessName) Then
                ReportStatus(frmMain.ActionType.InstallStarted, "Installation Complete")
            Else
                Thr.Abort()
                If m_KillOnTimeout Then
                    wmi.TerminateProcess(wmi.ProcessName)
                    ReportStatus(frmMain.ActionType.InstallStarted, wmi.GetLastError)
                Else
                    StillRunning = True
                    ReportStatus(frmMain.ActionType.InstallStarted, "Installation Timed Out")
                End If
            End If

            ' The package is not deleted, and no restart is sent, while the installation is still
            ' running.
            If m_DeleteFileAfterInstall AndAlso CopyInstallFile AndAlso Not StillRunning Then
                Try
                    File.Delete(Destination)
                    ReportStatus(frmMain.ActionType.Deleting, "Installation File Deleted")
                Catch ex As Exception
                    ReportStatus(frmMain.ActionType.Deleting, "Unable to delete the installation file: " & ex.Message)
                End Try
            End If

            If m_ShutdownOption <> ShutDownOptions.NoShutDown AndAlso Not StillRunning Then
                Dim ShutdownText As String
                Select Case m_ShutdownOption
                    Case ShutDownOptions.LogOff
                        ShutdownText = "Log Off"
                    Case ShutDownOptions.Restart
                        ShutdownText = "Restart"
                    Case Else
                        ShutdownText = "Shut Down"
                End Select
                Result = os.Win32Shutdown(m_ShutdownOption, 0)
                If Result = 0 Then
                    ReportStatus(frmMain.ActionType.ShuttingDown, ShutdownText & " Sent")
                Else
                    ReportStatus(frmMain.ActionType.ShuttingDown, "Unable to " & ShutdownText & ": Return Value " & Result)
                End If
            End If

        Catch ex As Exception
            ReportStatus(LastAction, "An error occurred: " & ex.Message)
        Finally
            IsComplete = True
            m_frm.BeginInvoke(New MethodInvoker(AddressOf TargetDone))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on Thr and returns when no process of the installation's name is left on the target.
    ''' </summary>
    Private Sub WaitForInstall()
        While wmi.ProcessExist(wmi.ProcessName)
            Thread.Sleep(1000)
        End While
    End Sub

    Private Sub ReportStatus(ByVal Action As frmMain.ActionType, ByVal Status As String)
        Dim msg As New StatusMsg
        msg.row = row
        msg.Action = Action
        msg.Status = Status
        LastAction = Action
        bg.ReportProgress(bgInt, msg)
        m_frm.WriteLine(TargetName & "," & Action.ToString & "," & Status)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread: counts this target on the overall progress bar, and completes the
    ''' deployment after the last target row.
    ''' </summary>
    Private Sub TargetDone()
        m_frm.progOverall.Maximum = m_frm.grdTargetList.Rows.Count
        Try
            m_frm.progOverall.Value += 1
        Catch ex As Exception

        End Try
        ' The last target deployed to: the table's last row, or the tenth where the trial stops.
        If rowIndex = Math.Min(m_frm.dsRemoteInstall.Tables("Targets").Rows.Count, 10) - 1 Then
            m_frm.DeploymentCompleted()
        End If
    End Sub

End Class
