' Drives a tabbed wizard that collects settings for installing one package on many remote
' computers, then either starts the deployment at once or arms timers to start it later. Load
' reads registry settings and saved item names, adds one row to RemoteInstallInfo and fills the
' start-time list. Tab changes relabel the Next button, which moves forward, then deploys, then
' closes the form. Target names reach the Targets table from a text file or an Active Directory
' search, at most ten per import. Form fields such as LocalFilePath, InstallFile, CopyInstallFile,
' AllowedInstances, Instances, LastRow and AlreadyStartedOnce carry choices from the editing
' handlers to StartDeployment and the timers.
Imports System.ComponentModel
Imports System.Threading
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports System.IO
Imports System.Data
Imports System.DirectoryServices
Imports Infragistics.Win.UltraWinProgressBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinSchedule


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens: restores saved settings, settles the log file path, lists
    ''' saved items, seeds the data set and the start-time list, and sets IsLoaded only after all of
    ''' these steps have run.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UIElementDrawParams.GlyphStyle = Infragistics.Win.GlyphStyle.VisualStudio2005

        'Load settings
        If CBool(GetSetting("IxteVia", "Remote Software Installation Utility", "SkipStartPage", "False")) = True Then
            chkSkipStartPage.Checked = True
            ' Jumping straight to the second tab raises SelectedTabChanged, which relabels Next
            ' and enables Back.
            TabCon1.SelectedTab = TabCon1.Tabs(1)

        End If

        ' GetSetting reads the per-user Visual Basic program settings in the registry and returns
        ' "" here when nothing has been saved yet.
        LogFile = GetSetting("IxteVia", "Remote Software Installation Utility", "LogFileLocation", "")
        Dim dirExists As Boolean = False

        ' An empty or malformed path makes GetDirectoryName throw; the exception is swallowed, so
        ' dirExists stays False and the default path below is used.
        Try
            dirExists = Directory.Exists(System.IO.Path.GetDirectoryName(LogFile))
        Catch ex As Exception

        End Try


        ' An unset path or a path whose folder is gone both fall back to a log beside the
        ' executable, and that fallback is written back so the next start finds it.
        If LogFile = "" Or dirExists = False Then
            LogFile = Application.StartupPath + "\Remote Software Installation Utility Log.log"
            SaveSetting("IxteVia", "Remote Software Installation Utility", "LogFileLocation", LogFile)

        End If


        txtLogFileLoc.Text = LogFile

        ' Must run before the ThisItem-based default name matters, since it clears and refills
        ' both the save and load lists.
        LoadSavedItems()

        'This line creates a row in the datatable
        Dim theRow As DataRow = dsRemoteInstall.Tables("RemoteInstallInfo").NewRow
        ' Adds one empty row to RemoteInstallInfo.
        Me.dsRemoteInstall.Tables("RemoteInstallInfo").Rows.Add(theRow)

        ' Fills the list in 15-minute steps and proposes five minutes from now; at 3:07 PM the
        ' text becomes "3:12 PM", which is not one of the listed items but is accepted as typed
        ' text.
        Me.SetTimeIncrementItems(Me.StartTime, 15, Now.AddMinutes(5).ToShortTimeString)

        ' Keeps the schedule calendar from offering a day earlier than today.
        UltraCalendarInfo1.MinDate = Today


        calScheduleDate.Value = Today.ToString


        ddShutdownOption.Items.ValueList.ScaleItemImage = ScaleImage.Never

        IsLoaded = True
    End Sub

    ''' <summary>
    ''' Lists every file in the per-user application data folder by name without extension, in both
    ''' the save and load drop-downs.
    ''' </summary>
    Private Sub LoadSavedItems()
        ddSave.Items.Clear()
        ddLoad.Items.Clear()


        ' When the folder is missing it is created and both lists stay empty, because the Else
        ' branch that reads files does not run.
        Dim strUserTemplaterPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        If Directory.Exists(strUserTemplaterPath) = False Then
            Directory.CreateDirectory(strUserTemplaterPath)
        Else
            'Get all installations in the my installations folder
            Dim theInstallations() As String = Directory.GetFiles(strUserTemplaterPath)
            ' GetUpperBound is -1 for an empty folder, so the loop body is skipped.
            For i As Integer = 0 To theInstallations.GetUpperBound(0)
                ddSave.Items.Add(Path.GetFileNameWithoutExtension(theInstallations(i)))
                ddLoad.Items.Add(Path.GetFileNameWithoutExtension(theInstallations(i)))
            Next
        End If

        ' Throws when the load list is empty; the error is swallowed and nothing is selected.
        Try
            ddLoad.SelectedIndex = 0
        Catch ex As Exception

        End Try

        ' A blank ThisItem gets the default name "My Installation"; otherwise the current item
        ' name is offered for saving again.
        Try
            If ThisItem = "" Then
                ddSave.Text = "My Installation"
            Else
                ddSave.Text = ThisItem
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the chosen item's display text into the editor text so the typed text and the
    ''' selection agree.
    ''' </summary>
    Private Sub StartTime_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartTime.SelectionChanged
        StartTime.SelectedText = StartTime.SelectedItem.DisplayText
        StartTime.Text = StartTime.SelectedItem.DisplayText
        StartTime.Refresh()
    End Sub

    ''' <summary>
    ''' Normalises what the user typed into "h:mm tt" form when leaving the box, then warns if the
    ''' scheduled date and time are not in the future.
    ''' </summary>
    Private Sub StartTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartTime.Leave
        ' Returns Nothing when no time could be read; theTime.Length then throws inside the Try
        ' and the text is left as typed.
        Dim theTime As String = TimeFromString(StartTime.Text)

        Try
            If theTime.Length > 0 Then
                StartTime.Text = theTime

            End If
        Catch ex As Exception

        End Try


        StartTime.Refresh()

        ' This only warns; a date and time in the past is still kept. A time TimeFromString could not
        ' read has had its message.
        If theTime IsNot Nothing AndAlso CDate(calScheduleDate.Text & " " & StartTime.Text) <= Now Then
            MsgBox("You must enter a date and time that is greater than " & Now.ToShortDateString & " " & Now.ToShortTimeString)
        End If

    End Sub

    ''' <summary>
    ''' Turns free-typed time text into "h:mm tt" form, trying a direct conversion first and then
    ''' inserting a colon by length, and shows a message and returns Nothing when neither yields a
    ''' time.
    ''' </summary>
    Private Function TimeFromString(ByVal str As String) As String
        Dim theTime As String
        Dim theConvertedStr As String
        Try
            ' Text such as "5:30 pm" converts directly and becomes "5:30 PM".
            Dim newtime As DateTime = CType(str, DateTime)
            theTime = Format(newtime, "h:mm tt")

        Catch ex As Exception
            ' Empty text skips the repairs, so the second conversion below fails and the format
            ' message is shown.
            If str.Length > 0 Then
                ' One or two characters without a colon gain ":00" ("9" becomes "9:00"); three
                ' characters get a colon after the first ("530" becomes "5:30"); four after the
                ' second ("1730" becomes "17:30", then "5:30 PM").
                If str.Length >= 1 AndAlso str.Length <= 2 AndAlso InStr(str, ":") <= 0 Then
                    theTime = str & ":00"
                ElseIf str.Length <= 3 Then
                    theTime = str.Insert(1, ":")
                ElseIf str.Length <= 4 Then
                    theTime = str.Insert(2, ":")
                End If
            End If


        End Try
        ' The second conversion both validates a repaired string and re-formats it, so every
        ' non-Nothing result has the same "h:mm tt" shape.
        Try
            Dim newtime As DateTime = CType(theTime, DateTime)
            theTime = Format(newtime, "h:mm tt")
            theConvertedStr = theTime

        Catch ex As Exception
            MsgBox("You must enter a valid time format. (Exp 5:30 PM)")
        End Try

        ' theConvertedStr is assigned only when the second conversion succeeds.
        Return theConvertedStr
    End Function

    're-usable function for setting the items of an ultra combo editor
    '/// <param name="DropDown">Your combo that you want filled</param>
    '/// <param name="Increment">How many minutes increment would you like the time items to be in</param>
    '/// <param name="SelectedTime">Taggs that the selected time is different (ie '5:30 PM')</param>
    Private Sub SetTimeIncrementItems(ByVal DropDown As UltraComboEditor, Optional ByVal Increment As Integer = 30, Optional ByVal SelectedTime As String = "8:00 AM")
        ' Builds one item per Increment minutes starting at midnight; with 15 that gives 96 items,
        ' 12:00 AM through 11:45 PM.
        Dim DisplayDate As DateTime = DateTime.Parse("12:00 AM")
        Dim DynamicDate As DateTime = DisplayDate

        'item for 12 am
        Dim vli As New ValueListItem()

        With vli
            .DataValue = GetType(DateTime)
            .DisplayText = Format(DynamicDate, "h:mm tt")
        End With

        DropDown.Items.Add(vli)

        'do the rest
        Do While DynamicDate.Date < DisplayDate.AddDays(1).Date
            vli.Dispose()
            vli = New ValueListItem()
            ' Increment must be positive: the loop ends only when DynamicDate reaches the next
            ' day, which a zero or negative step never does.
            DynamicDate = DynamicDate.AddMinutes(Increment)
            ' Stops before midnight of the next day is added, so 12:00 AM appears only once, as
            ' the first item.
            If (DynamicDate.Date >= DisplayDate.AddDays(1).Date) Then Exit Do

            With vli
                .DataValue = GetType(DateTime)
                .DisplayText = Format(DynamicDate, "h:mm tt")
            End With
            DropDown.Items.Add(vli)
        Loop

        'Set the value when the form loads
        DropDown.Value = SelectedTime
        ' Setting Text as well as Value lets a time that is not among the items, such as "3:12
        ' PM", still show.
        DropDown.Text = SelectedTime

    End Sub


    ''' <summary>
    ''' Next advances through the tabs; on the last tab its caption decides the action, "Deploy"
    ''' starting or scheduling the deployment and "Finished" closing the form.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'If we are already at the last tab, start the deployment
        If Not TabCon1.SelectedTab.Index = TabCon1.Tabs.Count - 1 Then
            TabCon1.PerformAction(UltraTabControlAction.SelectNextTab)
        Else
            ' The caption "Deploy" is set by TabCon1_SelectedTabChanged when the last tab becomes
            ' selected.
            If btnNext.Text = "Deploy" Then
                btnBack.Enabled = False

                ' Locks every tab except the last, and Back, so settings cannot change once
                ' deployment begins.
                For Each t As UltraTab In TabCon1.Tabs
                    If Not t.Index = TabCon1.Tabs.Count - 1 Then
                        t.Enabled = False
                    End If
                Next

                ' Resets the run counters and the pause and stop flags before each start, whether
                ' new or resumed.
                Instances = 0
                IsPaused = False
                IsStopped = False

                ' On a repeat run, answering No clears each row's action and status and sets
                ' LastRow to 0 so the run starts over; Yes keeps them so it can continue from
                ' LastRow.
                If AlreadyStartedOnce Then
                    If MsgBox("Do you want to resume where you left off?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        progOverall.Value = 0
                        For Each row As UltraGridRow In grdTargetList.Rows
                            row.Cells("TargetAction").Value = ""
                            row.Cells("TargetStatus").Value = ""
                        Next
                        LastRow = 0
                    End If
                End If


                If chkSchedule.Checked Then
                    ' Only the hour and minute of StartTime reach GetWaitTime; the date picked in
                    ' calScheduleDate is not passed.
                    Dim TheSchTime As Date = StartTime.Text
                    Dim TheHour As Integer = TheSchTime.Hour
                    Dim TheMin As Integer = TheSchTime.Minute
                    ' GetWaitTime is asked for seconds, and the timer interval is in milliseconds;
                    ' a result of zero would make the assignment throw, since a Windows Forms
                    ' timer interval must be at least 1.
                    tmrWait.Interval = GetWaitTime(TheHour, TheMin, DateInterval.Second) * 1000


                    tmrWait.Enabled = True
                    tmrWait.Start()

                    Timer1.Enabled = True
                    Timer1.Start()

                    ' Changing the caption here means the next click on this button takes the
                    ' "Finished" branch and closes the form.
                    btnNext.Text = "Finished"

                    pnlReviewInformation.Visible = False
                    pnlDeployProgress.Visible = False

                    pnlCountDown.Dock = DockStyle.Fill
                    pnlCountDown.Visible = True
                    pnlCountDown.BringToFront()

                Else

                    btnNext.Text = "Finished"

                    pnlReviewInformation.Visible = False
                    pnlCountDown.Visible = False

                    pnlDeployProgress.Dock = DockStyle.Fill
                    pnlDeployProgress.Visible = True
                    pnlDeployProgress.BringToFront()

                    ' Starts at once, after the progress panel is shown so it is on screen while
                    ' deployment runs.
                    StartDeployment()


                End If

            ElseIf btnNext.Text = "Finished" Then
                ' The form closes with a Cancel result even after a finished deployment.
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Back does nothing on the first tab; its enabled state is managed by
    ''' TabCon1_SelectedTabChanged.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If Not TabCon1.SelectedTab.Index = 0 Then
            TabCon1.PerformAction(UltraTabControlAction.SelectPreviousTab)
        End If
    End Sub

    ''' <summary>
    ''' Closing needs an explicit Yes; any other answer leaves the wizard open with its entries
    ''' intact.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Are you sure you want to cancel this wizard and lose any changes that have been made?", "Cancel Wizard?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the button captions in step with the tab: "Start" on the first, "Deploy" on the last,
    ''' "Next &gt;" elsewhere.
    ''' </summary>
    Private Sub TabCon1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabCon1.SelectedTabChanged
        If e.Tab.Index = 0 Then
            btnNext.Text = "Start"
            btnBack.Enabled = False
        ElseIf e.Tab.Index = e.Tab.TabControl.Tabs.Count - 1 Then
            ' Showing the review panel fires its VisibleChanged handler, which refreshes the
            ' summary labels, but only when the panel was hidden before.
            btnNext.Text = "Deploy"
            pnlReviewInformation.Visible = True
            pnlDeployProgress.Visible = False
            pnlDeployProgress.Dock = DockStyle.Fill
            pnlReviewInformation.BringToFront()

        Else
            btnNext.Text = "Next >"
            btnBack.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Option index 0 of radImportType selects a text file and any other value selects Active
    ''' Directory; any UltraOptionSet1 choice other than index 0 means the existing targets are
    ''' replaced.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim dlg As New dlgImport

        If dlg.ShowDialog = DialogResult.OK Then

            If dlg.radImportType.CheckedIndex = 0 Then
                ImportFile(dlg.FileToImport, dlg.UltraOptionSet1.CheckedIndex <> 0)

            Else
                ImportFromAD(dlg.LDAPPath, dlg.UltraOptionSet1.CheckedIndex <> 0, dlg.Username, dlg.Password)
            End If

            dlg.Close()

        End If

    End Sub

    ''' <summary>
    ''' Searches the directory at LDAPPath for computer objects and adds the name of each of the
    ''' first ten found as a row in Targets.
    ''' </summary>
    Private Sub ImportFromAD(ByVal LDAPPath As String, ByVal OverwriteExisting As Boolean, Optional ByVal UserName As String = "", Optional ByVal Password As String = "")
        '        http://www.codeproject.com/Articles/18102/Howto-Almost-Everything-In-Active-Directory-via-C


        'If we want to overwrite the current items, we need to clear all items from the data table
        If OverwriteExisting = True Then
            ' Clearing happens before the search, so a failed search still leaves the table empty
            ' when overwriting was chosen.
            dsRemoteInstall.Tables("Targets").Clear()
        End If


        ' The bar has no real count here; it sits at 0 until the search finishes and then jumps to
        ' 100.
        progImport.Minimum = 0
        progImport.Value = 0
        progImport.Maximum = 100
        progImport.Visible = True
        progImport.Text = "Importing"
        Dim myDirectoryEntry As DirectoryEntry = Nothing
        Dim mySearcher As DirectorySearcher = Nothing
        Try

            ' A blank UserName binds with the current user's credentials; otherwise the given name
            ' and password are used.
            If UserName.Length > 0 Then
                myDirectoryEntry = New DirectoryEntry(LDAPPath, UserName, Password)
            Else
                myDirectoryEntry = New DirectoryEntry(LDAPPath)
            End If
            Dim Counter As Integer = 0
            ' PageSize lets the search return results beyond the server's per-query limit by
            ' paging.
            mySearcher = New DirectorySearcher(myDirectoryEntry)

            'Set page size
            mySearcher.PageSize = 1000

            'Set properties to load
            mySearcher.PropertiesToLoad.Add("name")
            ' Matches computer objects only, so user and group entries are not imported.
            mySearcher.Filter = "((objectClass=computer))"

            ' Disabled for the length of the import to stop a second import starting from the
            ' DoEvents calls below.
            btnImport.Enabled = False

            'If the user has more than 10 targets in the import list, do the import items in the datagrid,
            'but if we are doing more than 10 targets, only add the items that are in the targets data table.
            'If the count of the rows in the datatable are greater then 10, then the grid is being populated with
            'all the rows that have been imported.
            If Me.dsRemoteInstall.Tables("Targets").Rows.Count < 10 Then


            End If

            Dim TargetFromAD As SearchResult
            Dim TargetRow As DataRow

            Using SearchResults As SearchResultCollection = mySearcher.FindAll
            For Each TargetFromAD In SearchResults
                ' Lets the form repaint and handle input while the results are enumerated.
                Application.DoEvents()
                ' Only the first ten computers are added; the remaining results are still
                ' enumerated but skipped.
                If Counter < 10 Then
                    TargetRow = dsRemoteInstall.Tables("Targets").NewRow
                    ' A result without a name value throws here, which ends the import in the
                    ' Catch with the rows added so far kept.
                    TargetRow("TargetName") = TargetFromAD.Properties("name")(0)

                    dsRemoteInstall.Tables("Targets").Rows.Add(TargetRow)
                    Counter += 1
                End If

            Next
            End Using

            btnImport.Enabled = True
            progImport.Value = 100

            progImport.Text = Counter & " Imported"

        Catch ex As System.Exception
            ' Any failure, from binding, the search or a row, is shown as a message and re-enables
            ' the Import button.
            MsgBox("An error occurred: " & ex.Message)
            btnImport.Enabled = True
            progImport.Text = "Import failed"
        Finally
            ' Runs after success or failure so the searcher and directory binding are released
            ' either way.
            If mySearcher IsNot Nothing Then mySearcher.Dispose()
            If myDirectoryEntry IsNot Nothing Then myDirectoryEntry.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Reads target names line by line from a text file into Targets, trimming each line and
    ''' skipping blank ones.
    ''' </summary>
    Private Sub ImportFile(ByVal FileToImport As String, ByVal OverwriteExisting As Boolean)
        progImport.Minimum = 0
        ' CountLines reads the whole file once just to size the bar; only non-blank lines count,
        ' so the bar's Maximum matches the number of rows that can be added.
        progImport.Maximum = CountLines(FileToImport)
        progImport.Value = 0


        progImport.Visible = True

        'If we want to overwrite the current items, we need to clear all items from the data table
        If OverwriteExisting = True Then
            ' Clearing first means the ten-row check below sees an empty table when overwriting.
            dsRemoteInstall.Tables("Targets").Clear()
        End If

        Dim line As String
        Dim theRow As DataRow

        ' The file is opened a second time here, after CountLines has closed its own reader.
        Dim objReader As New StreamReader(FileToImport)

        'If the user has more than 10 targets in the import list, do the import items in the datagrid,
        'but if we are doing more than 10 targets, only add the items that are in the targets data table.
        'If the count of the rows in the datatable are greater then 10, then the grid is being populated with
        'all the rows that have been imported.
        If Me.dsRemoteInstall.Tables("Targets").Rows.Count < 10 Then

            ' i counts every line read, blank ones included, so a file starting with three blank
            ' lines adds at most seven names.
            Dim i As Integer = 0
            line = objReader.ReadLine()
            ' And does not short-circuit, so both tests run each pass; at end of file line is
            ' Nothing and the loop ends.
            Do While Not line Is Nothing And i < 10
                line = line.Trim()
                If line.Length > 0 Then

                    theRow = dsRemoteInstall.Tables("Targets").NewRow
                    theRow("TargetName") = line

                    dsRemoteInstall.Tables("Targets").Rows.Add(theRow)
                    progImport.Value += 1

                End If

                line = objReader.ReadLine()
                i += 1
            Loop

        End If

        objReader.Close()

        ' Reports the number of rows actually added, which is the number of times the bar was
        ' advanced.
        progImport.Text = progImport.Value & " Imported"


    End Sub

    ''' <summary>
    ''' Counts lines that still have text after trimming; "a", "", "   ", "b" gives 2.
    ''' </summary>
    Public Function CountLines(ByVal strFilePath As String) As Integer
        Dim intLineCount As Integer
        Dim strText As String
        Dim objReader As New System.IO.StreamReader(strFilePath)
        intLineCount = 0
        strText = objReader.ReadLine()

        Do While Not strText Is Nothing
            If strText.Trim().Length <> 0 Then
                intLineCount = intLineCount + 1
            End If
            strText = objReader.ReadLine()
        Loop

        objReader.Close()
        Return intLineCount
    End Function

    ''' <summary>
    ''' Stops itself first so it fires only once each time it is started.
    ''' </summary>
    Private Sub tmrHideProg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrHideProg.Tick
        tmrHideProg.Stop()
        progImport.Visible = False
    End Sub


    ''' <summary>
    ''' Index 1 means a specific account is used: the credentials group is enabled and the caret is
    ''' put at the start of the user name box.
    ''' </summary>
    Private Sub optAccount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAccount.ValueChanged
        If optAccount.CheckedIndex = 1 Then
            grpCredentials.Enabled = True
            txtUserName.Select()
            txtUserName.SelectionStart = 0
        Else
            grpCredentials.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The chosen path is handled in ofdInstallFile_FileOk, which runs only when the user confirms
    ''' a file.
    ''' </summary>
    Private Sub btnBrowse01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse01.Click


        ofdInstallFile.ShowDialog()


    End Sub

    Private Sub ofdInstallFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdInstallFile.FileOk
        If ofdInstallFile.FileName.Length > 0 Then
            ' WriteValue pushes the new path into the bound data source at once rather than
            ' waiting for the box to be validated.
            txtInstallFileLocation.Text = ofdInstallFile.FileName

            'update
            Me.txtInstallFileLocation.DataBindings("Text").WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Both the file path and the command options feed the same derived labels, so one handler
    ''' serves both boxes.
    ''' </summary>
    Private Sub txtInstallFileLocation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInstallFileLocation.ValueChanged, txtCMDOptions.ValueChanged


        SetInstallFileInfo()

    End Sub

    ''' <summary>
    ''' Rebuilds the command shown to the user, the local and target install paths, and the package
    ''' size label from the current text boxes.
    ''' </summary>
    Public Sub SetInstallFileInfo()

        ' "C:\pkgs\setup.exe" with options "/quiet" shows as "setup.exe /quiet".
        lblExecutionString.Text = System.IO.Path.GetFileName(txtInstallFileLocation.Text) & " " & txtCMDOptions.Text
        lblInstallCommand.Text = lblExecutionString.Text

        LocalFilePath = txtInstallFileLocation.Text

        ' When copying, the target path is the copy-to folder plus the file name, falling back to
        ' the root of C: when that box is empty; otherwise the package runs from its local path.
        If CopyInstallFile = True Then
            If Not txtCopyTo.Text = "" Then
                InstallFile = System.IO.Path.Combine(txtCopyTo.Text, System.IO.Path.GetFileName(LocalFilePath))
            Else
                InstallFile = "C:\" & System.IO.Path.GetFileName(LocalFilePath)
            End If

        Else
            InstallFile = LocalFilePath
        End If

        Try
            Dim fsize As System.IO.FileInfo = New System.IO.FileInfo(txtInstallFileLocation.Text)

            ' A 1,536-byte package shows as "setup.exe (1.50 KB)".
            Dim theFileSize As String = ConvertBytes(fsize.Length)
            lblInstallPackage.Text = System.IO.Path.GetFileName(txtInstallFileLocation.Text) & " (" & theFileSize & ")"

        Catch ex As Exception
            ' A missing file or unusable path makes FileInfo throw, so the label falls back to the
            ' raw text.
            lblInstallPackage.Text = txtInstallFileLocation.Text

        End Try


    End Sub

    '// <Br>This function returns a string for how many bytes
    ' // the given value contains as either Bytes, Kilobytes,
    ' // Megabytes, or Gigabytes 
    Public Function ConvertBytes(ByVal Bytes As Long) As String
        ' Each tier divides by 1024 per step and keeps two decimals, so 5,242,880 bytes gives
        ' "5.00 MB"; 1024 cubed is 1,073,741,824, which still fits in an Integer.
        If Bytes >= (1024 * 1024 * 1024) Then   ' Gigabyte
            Return Format(Bytes / 1024 / 1024 / 1024, "#0.00") & " GB"
        ElseIf Bytes >= (1024 * 1024) Then   ' Megabyte
            Return Format(Bytes / 1024 / 1024, "#0.00") & " MB"
        ElseIf Bytes >= 1024 Then   ' Kilobyte
            Return Format(Bytes / 1024, "#0.00") & " KB"
        ElseIf Bytes > 0 And Bytes < 1024 Then ' Bytes
            ' Values from 1 to 1023 print as whole bytes, such as "512 Bytes".
            Return Fix(Bytes) & " Bytes"
        Else
            ' Zero and negative sizes both land here.
            Return "0 Bytes"
        End If
    End Function

    ''' <summary>
    ''' Records whether the package is copied to each target first, sets the matching install path,
    ''' and enables the copy options only when copying.
    ''' </summary>
    Private Sub chkCopyInstall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCopyInstall.CheckedChanged


        ' The review label shows the Boolean as "True" or "False".
        lblCopyToTarget.Text = chkCopyInstall.Checked.ToString
        CopyInstallFile = chkCopyInstall.Checked

        If chkCopyInstall.Checked = True Then
            ' The path set here always uses C:\; the copy-to folder is applied only when
            ' SetInstallFileInfo next runs, after the file path or options change.
            InstallFile = "C:" & "\" & System.IO.Path.GetFileName(LocalFilePath)
        Else
            InstallFile = LocalFilePath
        End If

        'If we would like to copy the install to the target, enable the copy options
        'otherwise disable the copy options.
        ddCopyOptions.Enabled = chkCopyInstall.Checked
        txtCopyTo.Enabled = chkCopyInstall.Checked

    End Sub

    ''' <summary>
    ''' Fills the review summary each time the panel becomes visible, so it reflects the latest
    ''' settings when the last tab is reached.
    ''' </summary>
    Private Sub pnlReviewInformation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlReviewInformation.VisibleChanged

        If pnlReviewInformation.Visible = True Then
            ' The count comes from the grid's rows.
            lblTotalTargets.Text = grdTargetList.Rows.Count.ToString("N0")
            If chkSchedule.Checked = True Then
                ' lblScheduledTime2 is updated only when scheduling is on; when it is off it keeps
                ' whatever text it had.
                lblScheduledTime.Text = calScheduleDate.Text & " " & StartTime.Text
                lblScheduledTime2.Text = lblScheduledTime.Text
            Else
                lblScheduledTime.Text = "Not Scheduled"
            End If

            If chkUseTimeout.Checked = True Then

                If chkKillOnTimeOut.Checked = True Then
                    lblTimeOut.Text = txtTimeOut.Text & " " & ddTimeoutType.Text & " : Terminate Installation"
                Else
                    lblTimeOut.Text = txtTimeOut.Text & " " & ddTimeoutType.Text

                End If

            Else
                lblTimeOut.Text = "Not using Timeout"

            End If

            If chkReboot.Checked = True Then
                lblShutdownOption.Text = ddShutdownOption.Text
            Else
                lblShutdownOption.Text = "Not using Shut Down Option"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Keeps AllowedInstances and its review label in step with the box; an empty box means one
    ''' instance.
    ''' </summary>
    Private Sub txtHowManyAtOnce_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHowManyAtOnce.TextChanged
        Try
            If txtHowManyAtOnce.Text = "" Then
                lblDeploymentInstances.Text = "1"
                AllowedInstances = 1

            Else
                lblDeploymentInstances.Text = txtHowManyAtOnce.Text
                ' Text that is not a number makes CInt throw; the error is swallowed, so the label
                ' shows the typed text while AllowedInstances keeps its previous value.
                AllowedInstances = CInt(txtHowManyAtOnce.Text)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same reset, resume prompt and start-or-schedule choice as the Deploy branch of
    ''' btnNext_Click, but does not lock the tabs or Back, and only the immediate path relabels Next
    ''' as "Finished".
    ''' </summary>
    Private Sub btnBeginDeployment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeginDeployment.Click
        Instances = 0
        IsPaused = False
        IsStopped = False

        ' As in btnNext_Click, No clears each row's action and status and sets LastRow to 0, while
        ' Yes resumes from LastRow.
        If AlreadyStartedOnce Then
            If MsgBox("Do you want to resume where you left off?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                progOverall.Value = 0
                For Each row As UltraGridRow In grdTargetList.Rows
                    row.Cells("TargetAction").Value = ""
                    row.Cells("TargetStatus").Value = ""
                Next
                LastRow = 0
            End If

        End If

        ' Only the hour and minute of StartTime are used to compute the wait.
        If chkSchedule.Checked = True Then
            Dim TheSchTime As Date = StartTime.Text
            Dim TheHour As Integer = TheSchTime.Hour
            Dim TheMin As Integer = TheSchTime.Minute
            tmrWait.Interval = GetWaitTime(TheHour, TheMin, DateInterval.Second) * 1000


            tmrWait.Enabled = True
            tmrWait.Start()

            Timer1.Enabled = True
            Timer1.Start()

            pnlReviewInformation.Visible = False
            pnlDeployProgress.Visible = False

            pnlCountDown.Dock = DockStyle.Fill
            pnlCountDown.Visible = True
            pnlCountDown.BringToFront()

        Else

            ' Relabelled so the wizard's Next button closes the form after the run.
            btnNext.Text = "Finished"

            pnlReviewInformation.Visible = False
            pnlCountDown.Visible = False

            pnlDeployProgress.Dock = DockStyle.Fill
            pnlDeployProgress.Visible = True
            pnlDeployProgress.BringToFront()

            StartDeployment()


        End If
    End Sub

    ''' <summary>
    ''' Reports whether host answers ping by running the system ping command and reading its exit
    ''' code; the call blocks until ping ends.
    ''' </summary>
    Public Function IsAvailable(ByVal host As String) As Boolean
        'Reject host names that could be read as extra ping arguments
        If host Is Nothing OrElse host.Length = 0 OrElse host.StartsWith("-") OrElse host.IndexOfAny(New Char() {" "c, """"c, ControlChars.Tab}) >= 0 Then
            Return False
        End If

        Dim pingProcess As Process = Nothing
        ' Sends two echo requests, each waiting up to 1000 ms, so an unreachable host costs about
        ' two seconds.
        Dim processStartInfo As ProcessStartInfo = New ProcessStartInfo("ping", "-n 2 -w 1000 " & host)
        processStartInfo.WindowStyle = ProcessWindowStyle.Hidden
        processStartInfo.CreateNoWindow = True
        processStartInfo.RedirectStandardOutput = True
        processStartInfo.UseShellExecute = False
        ' Process.Start throws if ping cannot be started, and the exception reaches the caller.
        pingProcess = Process.Start(processStartInfo)
        pingProcess.WaitForExit()
        Dim exitCode As Integer = pingProcess.ExitCode
        pingProcess.Dispose()
        ' Exit code 0 is taken as reachable; any other code means not reachable.
        If exitCode = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
