Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The step of a deployment that SetStatus shows in the TargetAction column.
    ''' </summary>
    Public Enum ActionType
        Pinging
        Copying
        Executing
        InstallStarted
        Deleting
        ShuttingDown
    End Enum

    Public Delegate Sub UpdateUIEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Adds int to Instances and keeps the result between 0 and AllowedInstances.
    ''' </summary>
    Public Sub SetInstances(ByVal int As Integer)
        Dim checkit As Integer
        checkit = Instances + int
        If checkit <= 0 Then
            Instances = 0
        ElseIf checkit >= AllowedInstances Then
            Instances = AllowedInstances
        Else
            Instances = checkit
        End If
    End Sub

    Private Sub lblOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptions.Click

        Dim ThisButton As UltraLabel = sender
        Dim i As UltraWinToolbars.PopupMenuTool

        ' Clicking Options while it is already selected deselects it and closes the popup.
        If ThisButton IsNot SelectedLbl Then
            Try
                SelectedLbl.Appearance.FontData.Bold = DefaultableBoolean.False
            Catch ex As Exception

            End Try
            SelectedLbl = ThisButton
        Else
            ThisButton.Appearance.FontData.Bold = DefaultableBoolean.False
            Panel46.Visible = False
            SelectedLbl = Nothing

            i = tbm1.Tools.Item("Options")
            i.ClosePopup()
            Exit Sub
        End If

        i = tbm1.Tools.Item("Options")
        If i.IsOpen = False Then
            tbm1.ShowPopup("Options", lblOptions)
        Else
            i.ClosePopup()
        End If

    End Sub

    Private Sub tbm1_ToolClick(ByVal sender As Object, ByVal e As UltraWinToolbars.ToolClickEventArgs) Handles tbm1.ToolClick

        Select Case e.Tool.Key
            Case "Log File"
                Try
                    SelectedLbl.Appearance.FontData.Bold = DefaultableBoolean.True
                Catch ex As Exception

                End Try

                Dim p As Panel
                For Each p In UltraGroupBox2.Controls
                    If p.Tag = "Log File" Then
                        Panel46.Visible = True
                        p.Visible = True
                        p.Dock = DockStyle.Fill
                        p.BringToFront()
                    Else
                        p.Visible = False
                    End If
                Next

            Case "Saved Items..."
                Dim dlg As New dlgSavedItems
                dlg.ShowDialog()

        End Select

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Each saved deployment is <name>.xml in the user's application data folder, the folder
        ' LoadSavedItems lists.
        Dim pathandfile As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, ddSave.Text & ".xml")

        If File.Exists(pathandfile) Then
            If MessageBox.Show("An item with this name already exist. Are you sure you want to overwrite it?", "Overwrite Saved Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Try
            dsRemoteInstall.WriteXml(pathandfile)
            ddSave.Items.Add(ddSave.Text)
            ddLoad.Items.Add(ddSave.Text)
            lblSave.Appearance.FontData.Bold = DefaultableBoolean.False
            Panel46.Visible = False
            SelectedLbl = Nothing
        Catch ex As Exception
            MsgBox("An error occurred while trying to save: " & ex.Message)
        End Try
        ThisItem = ddSave.Text

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        If ddLoad.Text = "" Then Exit Sub

        Dim pathandfile As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, ddLoad.Text & ".xml")

        If File.Exists(pathandfile) Then
            Try
                ' Clearing first makes the loaded deployment replace the rows instead of adding to
                ' them. The password is not saved, so it is blanked.
                dsRemoteInstall.Clear()
                dsRemoteInstall.ReadXml(pathandfile)
                txtPassword.Text = ""

                lblLoad.Appearance.FontData.Bold = DefaultableBoolean.False
                Panel46.Visible = False
                SelectedLbl = Nothing
            Catch ex As Exception
                MsgBox("An error occurred while loading this item: " & ex.Message)
            End Try
        Else
            MsgBox("An error occurred while loading this item: The file " & pathandfile & " was not found.")
        End If

        ThisItem = ddLoad.Text
        ddSave.Text = ThisItem

    End Sub

    Private Sub btnLogFileBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogFileBrowse.Click
        sfdLogFile.ShowDialog()
    End Sub

    Private Sub sfdLogFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sfdLogFile.FileOk
        txtLogFileLoc.Text = sfdLogFile.FileName
        LogFile = txtLogFileLoc.Text
        SaveSetting("IxteVia", "Remote Software Installation Utility", "LogFileLocation", LogFile)
    End Sub

    Private Sub lblHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelp.Click
        Try
            Process.Start(HelpFile)
        Catch ex As Exception
            WriteToEventLog("Unable to launch help file " & HelpFile & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an error entry to the Application log. Returns False on any failure instead of
    ''' throwing, for example when the source cannot be registered without administrative rights.
    ''' </summary>
    Public Function WriteToEventLog(ByVal Entry As String) As Boolean
        Dim AppName As String = "Remote Software Installation Utility"
        Try
            If Not EventLog.SourceExists(AppName) Then
                EventLog.CreateEventSource(AppName, "Application")
            End If
            EventLog.WriteEntry(AppName, Entry, EventLogEntryType.Error)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
