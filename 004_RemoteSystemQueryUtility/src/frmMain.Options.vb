Imports System.Management
Imports System.ComponentModel
Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub MakeRegString()

        ' Joins hive, key path and value with backslashes, skipping empty parts; a hive
        ' "HKEY_LOCAL_MACHINE" with key "SOFTWARE\App" and no value gives
        ' "HKEY_LOCAL_MACHINE\SOFTWARE\App".
        lblRegString.Text = ddRegistryHive.Text & IIf(txtKeyPath.Text <> "", "\" & txtKeyPath.Text, "") & IIf(txtValue.Text <> "", "\" & txtValue.Text, "")

    End Sub

    Private Sub lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSave.Click, lblLoad.Click

        LoadSavedItems()

        Dim ThisLabel As Infragistics.Win.Misc.UltraLabel
        ThisLabel = sender

        ' Clicking a different label selects it and shows its panel; clicking the active label
        ' again deselects it and hides Panel46.
        If ThisLabel IsNot SelectedLbl Then

            ' SelectedLbl is Nothing when no label is active, so this call can throw and the error
            ' is ignored.
            Try
                SelectedLbl.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            Catch ex As Exception

            End Try
            SelectedLbl = ThisLabel

            'For the tabs
            Dim p As Panel
            ' Every control in UltraGroupBox2 must be a Panel, or this loop throws a cast error;
            ' the panel whose Tag matches the clicked label is shown and the rest are hidden.
            For Each p In UltraGroupBox2.Controls
                If p.Tag = ThisLabel.Tag Then
                    p.Visible = True
                    p.Dock = DockStyle.Fill
                    p.BringToFront()
                Else
                    p.Visible = False
                End If

            Next

            Panel46.Visible = True
            ThisLabel.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Else

            ThisLabel.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            Panel46.Visible = False
            SelectedLbl = Nothing

        End If

    End Sub

    Private Sub lblOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptions.Click

        Dim ThisButton As Infragistics.Win.Misc.UltraLabel
        ThisButton = sender
        Dim i As Infragistics.Win.UltraWinToolbars.PopupMenuTool

        ' Clicking Options while it is already selected deselects it and closes the popup;
        ' otherwise the popup is toggled.
        If ThisButton IsNot SelectedLbl Then
            Try
                SelectedLbl.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            Catch ex As Exception

            End Try
            SelectedLbl = ThisButton

        Else

            ThisButton.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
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

    Private Sub tbm1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbm1.ToolClick

        Select Case e.Tool.Key
            Case "Log File"

                Try
                    SelectedLbl.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Catch ex As Exception

                End Try


                Dim p As Panel
                For Each p In UltraGroupBox2.Controls
                    ' A panel tagged "Log File" must exist in UltraGroupBox2 for this menu item to
                    ' show anything.
                    If p.Tag = "Log File" Then
                        Panel46.Visible = True
                        p.Visible = True
                        p.Dock = DockStyle.Fill
                        p.BringToFront()
                    Else
                        p.Visible = False
                    End If
                Next

                Exit Select

            Case "Saved Items..."
                Dim dlg As New dlgSavedItems
                dlg.ShowDialog()

            Case "Launch Help"
                LaunchHelp()

        End Select

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim path As String
        Dim pathandfile As String
        path = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData

        ' Each saved set is one XML file named after the entered text in the user's application
        ' data folder, so "Lab" becomes Lab.xml there.
        pathandfile = System.IO.Path.Combine(path, ddSave.Text & ".xml")

        If File.Exists(pathandfile) Then

            Dim a As Integer

            a = MessageBox.Show("An item with this name already exist. Are you sure you want to overwrite it?", "Overwrite Saved Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            ' 6 is the value of DialogResult.Yes, so the file is overwritten only when the user
            ' confirms.
            If a = 6 Then
                Try
                    SaveThis(pathandfile)
                Catch ex As Exception
                    MsgBox("An error occurred while trying to save: " & ex.Message)
                End Try
            End If
        Else
            Try
                SaveThis(pathandfile)
            Catch ex As Exception
                MsgBox("An error occurred while trying to save: " & ex.Message)
            End Try
        End If
        ThisItem = ddSave.Text

    End Sub

    Private Sub SaveThis(ByVal filepath As String)
        Cursor.Current = Cursors.WaitCursor
        dsRemoteInstall.WriteXml(filepath)
        Cursor.Current = Cursors.Default
        ' Adding the name to both lists makes a new set loadable right away.
        ddSave.Items.Add(ddSave.Text)
        ddLoad.Items.Add(ddSave.Text)
        lblSave.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Panel46.Visible = False
        SelectedLbl = Nothing

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click


        If ddLoad.Text <> "" Then

            Dim path As String
            Dim pathandfile As String
            path = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
            pathandfile = System.IO.Path.Combine(path, ddLoad.Text & ".xml")

            If File.Exists(pathandfile) Then

                Try
                    ' Clearing first makes the loaded set replace the grid rows instead of being
                    ' merged into the rows already there.
                    dsRemoteInstall.Clear()
                    dsRemoteInstall.ReadXml(pathandfile)
                    ' The password is never taken from the file, so it is blanked after each load.
                    txtPassword.Text = ""

                    lblLoad.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    Panel46.Visible = False
                    SelectedLbl = Nothing

                Catch ex As Exception
                    MsgBox("An error occurred while loading this item: " & ex.Message)

                End Try
            Else
                MsgBox("An error occurred while loading this item: The file " & pathandfile & " was not found.")
            End If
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
        ' Stores the chosen path under the per-user Visual Basic program settings key so it can be
        ' read back later.
        SaveSetting("IxteVia", "Remote System Query Utility", "LogFileLocation", LogFile)

    End Sub

    Public Sub SetInstances(ByVal int As Integer)
        Dim checkit As Integer
        checkit = Instances + int
        ' Clamps Instances plus the delta to the range 0 to AllowedInstances; for example with
        ' Instances 3 and AllowedInstances 5, a delta of 4 gives 7 and stores 5, and a delta of -5
        ' gives -2 and stores 0.
        If checkit <= "0" Then
            Instances = 0
        ElseIf checkit >= AllowedInstances Then
            Instances = AllowedInstances
        Else
            Instances = checkit
        End If

    End Sub

    Private Sub lblHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelp.Click

        LaunchHelp()

    End Sub

    Private Sub LaunchHelp()

        Try
            Process.Start(HelpFile)
        Catch ex As Exception
            WriteToEventLog("Unable to launch help file " & HelpFile & ": " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Returns False on any failure instead of throwing, so logging never interrupts the caller.
    ''' </summary>
    Public Function WriteToEventLog(ByVal Entry As String, Optional ByVal AppName As String = "Remote System Query Utility", Optional ByVal EventType As System.Diagnostics.EventLogEntryType = System.Diagnostics.EventLogEntryType.Error, Optional ByVal LogName As String = "Application") As Boolean

        Dim objEventLog As New EventLog

        Try
            'Register the App as an Event Source
            If Not objEventLog.SourceExists(AppName) Then

                ' Creating an event source needs administrative rights; without them this throws
                ' and the function returns False.
                objEventLog.CreateEventSource(AppName, LogName)

            End If

            objEventLog.Source = AppName

            'WriteEntry is overloaded; this is one
            'of 10 ways to call it
            objEventLog.WriteEntry(Entry, EventType)

            Return True

        Catch Ex As Exception
            Return False
        End Try

    End Function

    Private Sub grdTargetList_BeforeRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowInsertEventArgs) Handles grdTargetList.BeforeRowInsert

        ' Caps the target list at ten machines by cancelling any insert once ten rows exist.
        If grdTargetList.Rows.Count >= 10 Then
            e.Cancel = True
            Exit Sub
        End If

    End Sub


    Private Sub txtTimeout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimeout.TextChanged
        If txtTimeout.Text = "" Then
            ' Assigning the text raises TextChanged again; the second pass sees a non-empty value
            ' and stops.
            txtTimeout.Text = 1
        End If
        lblThreadTimeout.Text = txtTimeout.Text
    End Sub
End Class
