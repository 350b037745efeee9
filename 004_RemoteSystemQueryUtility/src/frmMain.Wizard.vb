' Drives the query wizard form: loading restores registry settings and saved query names, then
' seeds the QueryInfo and QuerySelections tables of dsRemoteInstall before IsLoaded is set. The
' Next and Back buttons move between tabs, and SelectedTabChanged relabels Next according to the
' tab's position, so one button means Start, Next, Query or Finished. Target names reach the
' Targets table from a text file or from Active Directory, while the category grids share a
' filtered row layout and toggle their first cell when clicked. On the last tab, Query locks the
' other tabs, optionally resets progress through LastRow and RestartingQuery, and calls
' StartQuery. IsAvailable pings a host before it is queried.
Imports System.Management
Imports System.IO
Imports System.DirectoryServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Infragistics.Win.UIElementDrawParams.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007

        ' GetSetting returns a string, so the stored text "True" is converted for the comparison;
        ' a true value jumps straight past the start page to tab index 1.
        If GetSetting("IxteVia", "Remote System Query Utility", "SkipStartPage", "False") = True Then
            chkSkipStartPage.Checked = True
            TabCon1.SelectedTab = TabCon1.Tabs(1)

        End If

        LogFile = GetSetting("IxteVia", "Remote System Query Utility", "LogFileLocation", "")
        Dim LogFileExists As Boolean = False

        ' An empty or malformed path makes GetDirectoryName throw, which is swallowed here and
        ' leaves LogFileExists False, so the fallback below runs.
        Try
            LogFileExists = Directory.Exists(Path.GetDirectoryName(LogFile))
        Catch ex As Exception

        End Try

        ' A saved path is kept only if its folder still exists; otherwise the log goes to the
        ' startup folder and that location is saved for later runs.
        If LogFile = "" Or LogFileExists = False Then

            LogFile = Application.StartupPath & "\Remote System Query Utility Log.log"
            SaveSetting("IxteVia", "Remote System Query Utility", "LogFileLocation", LogFile)

        End If

        txtLogFileLoc.Text = LogFile

        LoadSavedItems()

        Dim qr As DataRow
        ' QueryInfo receives exactly one blank row, which acts as the single record for this run's
        ' query settings.
        qr = dsRemoteInstall.Tables("QueryInfo").NewRow
        dsRemoteInstall.Tables("QueryInfo").Rows.Add(qr)

        Dim qs As DataTable = dsRemoteInstall.Tables("QuerySelections")

        ' Clearing first means the copy below never doubles rows if load logic runs again.
        qs.Clear()

        ' Each row of the dsQuerySelections data source is copied field by field into
        ' QuerySelections, so that table starts as a copy of the grid data.
        For Each undr As Infragistics.Win.UltraWinDataSource.UltraDataRow In dsQuerySelections.Rows

            Dim qsr As DataRow
            qsr = qs.NewRow
            qsr.BeginEdit()
            qsr("Collect") = undr("Collect")
            qsr("ItemName") = undr("ItemName")
            qsr("ItemPropertyName") = undr("ItemPropertyName")
            qsr("Win32Object") = undr("Win32Object")
            qsr.EndEdit()
            qs.Rows.Add(qsr)

        Next

        ' Set only after every step above has finished.
        IsLoaded = True

    End Sub

    ''' <summary>
    ''' Fills the Save and Load drop-downs with one entry per file in the user's roaming application
    ''' data folder, using each file name without its extension.
    ''' </summary>
    Private Sub LoadSavedItems()

        ddSave.Items.Clear()
        ddLoad.Items.Clear()

        Dim RoamingPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        ' When the folder is missing it is created and both lists stay empty.
        If Not Directory.Exists(RoamingPath) Then
            Directory.CreateDirectory(RoamingPath)
        Else

            Dim SettingFiles() As String = Directory.GetFiles(RoamingPath)

            For zd As Integer = 0 To SettingFiles.GetUpperBound(0)
                ddSave.Items.Add(Path.GetFileNameWithoutExtension(SettingFiles(zd)))
                ddLoad.Items.Add(Path.GetFileNameWithoutExtension(SettingFiles(zd)))
            Next

        End If

        ' With no saved files there is no index 0 and the exception is ignored, leaving nothing
        ' selected.
        Try
            ddLoad.SelectedIndex = 0
        Catch ex As Exception

        End Try

        Try
            ' An empty ThisItem gives the default name "My Query"; otherwise the current query's
            ' name is offered for saving.
            If ThisItem = "" Then
                ddSave.Text = "My Query"
            Else
                ddSave.Text = ThisItem
            End If
        Catch ex As Exception

        End Try


    End Sub


    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        ' On any tab but the last, Next only advances; the last tab's behaviour depends on the
        ' button text that SelectedTabChanged and this handler set.
        If TabCon1.SelectedTab.Index <> TabCon1.Tabs.Count - 1 Then

            TabCon1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)

        Else

            If btnNext.Text = "Query" Then

                btnBack.Enabled = False

                ' Every tab except the last is disabled so settings cannot be changed while a
                ' query runs.
                For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In TabCon1.Tabs
                    If ut.Index <> TabCon1.Tabs.Count - 1 Then
                        ut.Enabled = False
                    End If
                Next

                Instances = 0
                IsPaused = False
                IsStopped = False

                ' After an earlier run, No clears each grid row's TargetAction and TargetStatus,
                ' zeroes progress and LastRow, and sets RestartingQuery; Yes keeps the earlier
                ' progress and sets RestartingQuery False.
                If AlreadyStartedOnce = True Then

                    Select Case MsgBox("Do you want to resume where you left off?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.No
                            progOverall.Value = 0

                            For Each ugr As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTargetList.Rows
                                ugr.Cells("TargetAction").Value = ""
                                ugr.Cells("TargetStatus").Value = ""
                            Next

                            LastRow = 0
                            RestartingQuery = True
                        Case Else
                            RestartingQuery = False
                    End Select

                End If

                btnBack.Enabled = False

                For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In TabCon1.Tabs
                    If ut.Index <> TabCon1.Tabs.Count - 1 Then
                        ut.Enabled = False
                    End If
                Next

                ' The text changes before StartQuery, so the next click on this button takes the
                ' Finished branch and exits the application.
                btnNext.Text = "Finished"

                pnlReviewInformation.Visible = False

                ' The progress panel replaces the review panel that SelectedTabChanged showed for
                ' the last tab.
                pnlDeployProgress.Dock = DockStyle.Fill
                pnlDeployProgress.Visible = True
                pnlDeployProgress.BringToFront()

                StartQuery()

            ElseIf btnNext.Text = "Finished" Then
                Application.Exit()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Back never goes past the first tab; its enabled state is also set by SelectedTabChanged.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        If TabCon1.SelectedTab.Index <> 0 Then

            TabCon1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)

        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' Only Yes closes the form with a Cancel result; No leaves the wizard as it was.
        Select Case MessageBox.Show("Are you sure you want to cancel this wizard and lose any changes that have been made?", "Cancel Wizard?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select

    End Sub

    Private Sub TabCon1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabCon1.SelectedTabChanged

        ' The first tab reads Start with Back disabled; middle tabs read Next > with Back enabled;
        ' the last tab reads Query and leaves Back unchanged.
        If e.Tab.Index = 0 Then

            btnNext.Text = "Start"
            btnBack.Enabled = False

        ElseIf e.Tab.Index = e.Tab.TabControl.Tabs.Count - 1 Then

            btnNext.Text = "Query"

            ' Entering the last tab always shows the review panel again, even after the progress
            ' panel was displayed.
            pnlReviewInformation.Visible = True
            pnlDeployProgress.Visible = False

            pnlDeployProgress.Dock = DockStyle.Fill
            pnlReviewInformation.BringToFront()

        Else

            btnNext.Text = "Next >"
            btnBack.Enabled = True

        End If

    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim rd As New dlgImport
        ' Nothing is imported when the dialog is not confirmed with OK.
        If rd.ShowDialog = Windows.Forms.DialogResult.OK Then


            ' Option index 0 imports from a file and any other index from Active Directory; CBool
            ' of the second option set's index gives overwrite, so index 1 clears existing targets
            ' and index 0 appends.
            If rd.radImportType.CheckedIndex = 0 Then
                ImportFile(rd.FileToImport, CBool(rd.UltraOptionSet1.CheckedIndex))
            Else

                ImportFromAD(rd.LDAPPath, CBool(rd.UltraOptionSet1.CheckedIndex), rd.Username, rd.Password)

            End If

            rd.Close()
        End If

    End Sub

    ''' <summary>
    ''' Adds computer names from an LDAP path to Targets, at most 10 per call and only when fewer
    ''' than 10 targets already exist.
    ''' </summary>
    Private Sub ImportFromAD(LDAPPath As String, OverwriteExisting As Boolean, Optional UserName As String = "", Optional Password As String = "")

        If OverwriteExisting = True Then
            dsRemoteInstall.Tables("Targets").Clear()
        End If

        progImport.Minimum = 0
        progImport.Value = 0
        progImport.Maximum = 100
        progImport.Visible = True
        progImport.Text = "Importing"

        Dim MyDirectoryEntry As DirectoryEntry = Nothing
        Dim MyDirectorySearcher As DirectorySearcher = Nothing

        Try

            ' Explicit credentials are used only when a user name is given; otherwise the
            ' directory is bound with the current account.
            If UserName.Length > 0 Then
                MyDirectoryEntry = New DirectoryEntry(LDAPPath, UserName, Password)
            Else
                MyDirectoryEntry = New DirectoryEntry(LDAPPath)
            End If

            Dim Counter As Integer = 0

            MyDirectorySearcher = New DirectorySearcher(MyDirectoryEntry)
            ' A non-zero PageSize makes the searcher request paged results, so large directories
            ' return more than a single server page.
            MyDirectorySearcher.PageSize = 1000
            ' Only the name attribute is loaded because it is the one value copied into
            ' TargetName.
            MyDirectorySearcher.PropertiesToLoad.Add("name")
            MyDirectorySearcher.Filter = "((objectClass=computer))"


            btnImport.Enabled = False

            If dsRemoteInstall.Tables("Targets").Rows.Count < 10 Then
                Using SearchResults As SearchResultCollection = MyDirectorySearcher.FindAll
                ' The loop still walks every result, but once Counter reaches 10 no further rows
                ' are added; DoEvents keeps the form responsive during long searches.
                For Each result As SearchResult In SearchResults
                    Application.DoEvents()
                    If Counter < 10 Then
                        Dim dr As DataRow = dsRemoteInstall.Tables("Targets").NewRow
                        dr("TargetName") = result.Properties("name")(0)
                        dsRemoteInstall.Tables("Targets").Rows.Add(dr)
                        Counter += 1
                    End If

                Next
                End Using
            End If

            btnImport.Enabled = True

            ' Progress jumps straight to 100 because the bar is not advanced per result.
            progImport.Value = 100
            progImport.Text = Counter & " Imported"

        Catch ex As Exception
            ' On any failure the button is re-enabled and the bar shows the failure, while rows
            ' already added stay in Targets.
            MsgBox("An error occurred while importing systems from Active Directory: " & ex.Message)
            btnImport.Enabled = True
            progImport.Text = "Import failed"
        Finally
            ' The searcher and entry are disposed on both success and failure.
            If MyDirectorySearcher IsNot Nothing Then MyDirectorySearcher.Dispose()
            If MyDirectoryEntry IsNot Nothing Then MyDirectoryEntry.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one target per non-blank trimmed line of a text file, reading at most 10 lines and only
    ''' when fewer than 10 targets already exist.
    ''' </summary>
    Private Sub ImportFile(FileToImport As String, OverwriteExisting As Boolean)

        progImport.Minimum = 0
        ' CountLines counts only non-blank lines, so the bar's maximum matches the lines that can
        ' become rows.
        progImport.Maximum = CountLines(FileToImport)
        progImport.Value = 0
        progImport.Visible = True


        If OverwriteExisting = True Then
            dsRemoteInstall.Tables("Targets").Clear()
        End If

        Dim sRead As New StreamReader(FileToImport)
        Dim Item As String

        If dsRemoteInstall.Tables("Targets").Rows.Count < 10 Then

            Dim CurrentLine As Integer = 0

            Item = sRead.ReadLine
            ' CurrentLine counts every line read, blank or not, so blank lines use part of the
            ' 10-line budget; example: 3 blank lines then 12 names adds 7 rows.
            Do Until Item Is Nothing Or CurrentLine >= 10
                Item = Item.Trim
                If Item.Length > 0 Then
                    Dim dr As DataRow = dsRemoteInstall.Tables("Targets").NewRow
                    dr("TargetName") = Item
                    dsRemoteInstall.Tables("Targets").Rows.Add(dr)
                    ' The bar advances only for added rows, so its final value is the number
                    ' imported.
                    progImport.Value = progImport.Value + 1
                End If
                Item = sRead.ReadLine
                CurrentLine += 1
            Loop

        End If

        sRead.Close()
        progImport.Text = progImport.Value & " Imported"

    End Sub
    ''' <summary>
    ''' Reads the whole file and counts lines that are not empty after trimming; a file of only
    ''' blank lines gives 0.
    ''' </summary>
    Public Function CountLines(ByVal strFilePath As String) As Integer

        Dim sr As StreamReader = New StreamReader(strFilePath)
        CountLines = 0

        Dim str As String = sr.ReadLine()
        Do While (Not str Is Nothing)
            If str.Trim().Length <> 0 Then
                CountLines = CountLines + 1
            End If
            str = sr.ReadLine()

        Loop

        sr.Close()

    End Function

    ''' <summary>
    ''' Stops itself on the first tick and hides the import bar.
    ''' </summary>
    Private Sub tmrHideProg_Tick(sender As Object, e As EventArgs) Handles tmrHideProg.Tick
        tmrHideProg.Stop()
        progImport.Visible = False

    End Sub

    Private Sub optAccount_ValueChanged(sender As Object, e As EventArgs) Handles optAccount.ValueChanged
        ' Index 1 enables the credentials group and moves the caret to the start of the user name
        ' box; any other index disables the group.
        If optAccount.CheckedIndex = 1 Then
            grpCredentials.Enabled = True
            txtUserName.Select()
            txtUserName.SelectionStart = 0
        Else
            grpCredentials.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Picks the largest unit the value reaches, using 1024-based thresholds, and formats to two
    ''' decimals; example: 1536 gives 1.50 KB and 1073741824 gives 1.00 GB.
    ''' </summary>
    Public Function ConvertBytes(Bytes As Long) As String
        If Bytes >= 1073741824 Then
            Return Format((Bytes / 1024 / 1024 / 1024), "#0.00") & " GB"
        ElseIf Bytes >= 1048576 Then
            Return Format((Bytes / 1024 / 1024), "#0.00") & " MB"
        ElseIf Bytes >= 1024 Then
            Return Format((Bytes / 1024), "#0.00") & " KB"
        ElseIf Bytes > 0 And Bytes < 1024 Then
            Return Fix(Bytes) & " Bytes"
        Else
            Return "0 Bytes"
        End If
    End Function

    Private Sub txtHowManyAtOnce_TextChanged(sender As Object, e As EventArgs) Handles txtHowManyAtOnce.TextChanged
        ' The label first shows the raw text; text that CInt cannot convert, such as an empty box,
        ' resets both the label and AllowedInstances to 1.
        Try
            lblDeploymentInstances.Text = txtHowManyAtOnce.Text
            AllowedInstances = CInt(txtHowManyAtOnce.Text)
        Catch ex As Exception
            lblDeploymentInstances.Text = 1
            AllowedInstances = 1
        End Try
    End Sub

    ''' <summary>
    ''' Clicking any cell toggles the row's first cell, which holds the check state, and sets a
    ''' matching row colour; cancelling activation keeps cells from entering edit mode.
    ''' </summary>
    Private Sub grd_BeforeCellActivate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grdFileItems.BeforeCellActivate, grdComputerItems.BeforeCellActivate, grdServiceItems.BeforeCellActivate, grdOSItems.BeforeCellActivate, grdPrinterItems.BeforeCellActivate, grdNetworkItems.BeforeCellActivate

        If e.Cell.Row.Cells(0).Value = True Then
            e.Cell.Row.Cells(0).Value = False
            e.Cell.Row.Appearance.BackColor = Color.White
        Else
            e.Cell.Row.Cells(0).Value = True
            e.Cell.Row.Appearance.BackColor = ColorTranslator.FromHtml("#DFE5ED")
        End If
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Gives each initialized row the same colour that the click handler uses for its check state,
    ''' so checked rows are highlighted when first shown.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdFileItems.InitializeRow, grdComputerItems.InitializeRow, grdServiceItems.InitializeRow, grdOSItems.InitializeRow, grdPrinterItems.InitializeRow, grdNetworkItems.InitializeRow

        If e.Row.Cells(0).Value = True Then
            e.Row.Appearance.BackColor = ColorTranslator.FromHtml("#DFE5ED")

        Else
            e.Row.Appearance.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Rows hidden by a filter are skipped, so select and deselect affect only the rows visible in
    ''' that grid.
    ''' </summary>
    Private Sub CheckGridItems(Checked As Boolean, Grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        For Each ur As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            If ur.IsFilteredOut = False Then
                ur.Cells(0).Value = Checked
            End If
        Next

    End Sub

    Private Sub lblSelectAll_Click(sender As Object, e As EventArgs) Handles lblSelectAll.Click
        CheckGridItems(True, grdFileItems)
    End Sub

    Private Sub lblDeSelectAll_Click(sender As Object, e As EventArgs) Handles lblDeSelectAll.Click
        CheckGridItems(False, grdFileItems)
    End Sub

    Private Sub chkFileSystem_CheckedChanged(sender As Object, e As EventArgs) Handles chkFileSystem.CheckedChanged
        pnlFileSystem.Enabled = chkFileSystem.Checked
    End Sub

    Private Sub chkRegistry_CheckedChanged(sender As Object, e As EventArgs) Handles chkRegistry.CheckedChanged
        pnlRegistry.Enabled = chkRegistry.Checked
    End Sub

    Private Sub UltraLabel75_Click(sender As Object, e As EventArgs) Handles UltraLabel75.Click
        CheckGridItems(True, grdServiceItems)
    End Sub

    Private Sub UltraLabel69_Click(sender As Object, e As EventArgs) Handles UltraLabel69.Click
        CheckGridItems(False, grdServiceItems)

    End Sub

    Private Sub chkServices_CheckedChanged(sender As Object, e As EventArgs) Handles chkServices.CheckedChanged
        pnlServices.Enabled = chkServices.Checked

    End Sub

    Private Sub UltraLabel62_Click(sender As Object, e As EventArgs) Handles UltraLabel62.Click
        CheckGridItems(True, grdComputerItems)

    End Sub

    Private Sub UltraLabel61_Click(sender As Object, e As EventArgs) Handles UltraLabel61.Click
        CheckGridItems(False, grdComputerItems)

    End Sub

    Private Sub chkComputer_CheckedChanged(sender As Object, e As EventArgs) Handles chkComputer.CheckedChanged
        pnlComputer.Enabled = chkComputer.Checked

    End Sub

    Private Sub UltraLabel78_Click(sender As Object, e As EventArgs) Handles UltraLabel78.Click
        CheckGridItems(True, grdOSItems)

    End Sub

    Private Sub UltraLabel77_Click(sender As Object, e As EventArgs) Handles UltraLabel77.Click
        CheckGridItems(False, grdOSItems)

    End Sub

    Private Sub chkOS_CheckedChanged(sender As Object, e As EventArgs) Handles chkOS.CheckedChanged
        pnlOS.Enabled = chkOS.Checked

    End Sub

    Private Sub UltraLabel24_Click(sender As Object, e As EventArgs) Handles UltraLabel24.Click
        CheckGridItems(True, grdNetworkItems)

    End Sub

    Private Sub UltraLabel11_Click(sender As Object, e As EventArgs) Handles UltraLabel11.Click
        CheckGridItems(False, grdNetworkItems)

    End Sub

    Private Sub chkNetwork_CheckedChanged(sender As Object, e As EventArgs) Handles chkNetwork.CheckedChanged
        pnlNetwork.Enabled = chkNetwork.Checked

    End Sub

    Private Sub UltraLabel87_Click(sender As Object, e As EventArgs) Handles UltraLabel87.Click
        CheckGridItems(True, grdPrinterItems)

    End Sub

    Private Sub UltraLabel86_Click(sender As Object, e As EventArgs) Handles UltraLabel86.Click
        CheckGridItems(False, grdPrinterItems)

    End Sub

    Private Sub chkPrinters_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrinters.CheckedChanged
        pnlPrinters.Enabled = chkPrinters.Checked

    End Sub

    Private Sub chkReadTextFile_CheckedChanged(sender As Object, e As EventArgs) Handles chkReadTextFile.CheckedChanged
        pnlReadTextFile.Enabled = chkReadTextFile.Checked

    End Sub

    ''' <summary>
    ''' Each grid shows only rows whose Win32Object equals that grid's Tag, so grids sharing one row
    ''' layout each display their own category.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdFileItems.InitializeLayout, grdComputerItems.InitializeLayout, grdServiceItems.InitializeLayout, grdOSItems.InitializeLayout, grdPrinterItems.InitializeLayout, grdNetworkItems.InitializeLayout

        e.Layout.Bands(0).ColumnFilters("Win32Object").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, e.Layout.Grid.Tag)


    End Sub

    ''' <summary>
    ''' Returns True only when the ping process exits with code 0.
    ''' </summary>
    Public Function IsAvailable(host As String) As Boolean

        Dim result As Process = Nothing

        ' A null host is treated as empty and then fails the pattern below.
        If host Is Nothing Then host = ""
        host = host.Trim()
        ' The host must start with a letter or digit and contain only letters, digits and . - _ :
        ' %, so text with spaces or other characters is rejected before it is placed in the ping
        ' arguments.
        If Not System.Text.RegularExpressions.Regex.IsMatch(host, "^[A-Za-z0-9][A-Za-z0-9.\-_:%]*$") Then
            Return False
        End If

        ' Two echo requests are sent, each waiting up to 500 milliseconds for a reply.
        Dim startInfo As New ProcessStartInfo("ping", "-n 2 -w 500 " & host)

        startInfo.WindowStyle = ProcessWindowStyle.Hidden
        startInfo.CreateNoWindow = True
        startInfo.RedirectStandardOutput = True
        ' UseShellExecute must be False for standard output redirection to be allowed.
        startInfo.UseShellExecute = False

        ' Start the process with the info we specified.
        result = Process.Start(startInfo)
        result.WaitForExit()
        Dim exitCode As Integer = result.ExitCode
        result.Dispose()

        If exitCode = 0 Then
            Return True
        Else
            Return False
        End If


    End Function

End Class
