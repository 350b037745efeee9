' Drives a tabbed wizard that builds a list of target hosts and then pings each one, writing the
' outcome into the Targets table of dsPing. Hosts come from a text file or from directory computer
' objects. The tab-change handler keeps btnNext's caption in step with the selected tab, and that
' caption ("Ping", "Finished") then decides what the next click does. Pressing Ping on the last
' tab locks the other tabs and starts PingThread. The pinging loop reads the shared IsPaused and
' IsStopped flags, which the pause and stop buttons set, while stopping or closing the form aborts
' PingThread.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports System.DirectoryServices
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' GetSetting reads the Visual Basic per-user settings area and falls back to "False" when
        ' the key is absent, so CBool only turns true after the box was ticked once; tab 1 is the
        ' first page after the start page.
        If CBool(GetSetting("IxteVia", "Ping Utility", "SkipStartPage", "False")) Then
            ' Checking the box here raises CheckedChanged, which writes "True" again; that leaves
            ' the stored value unchanged.
            chkSkipStartPage.Checked = True
            TabCon1.SelectedTab = TabCon1.Tabs(1)
        End If

    End Sub
    Private Sub chkSkipStartPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkipStartPage.CheckedChanged

        If chkSkipStartPage.Checked Then
            SaveSetting("IxteVia", "Ping Utility", "SkipStartPage", "True")
        Else
            ' The key is deleted rather than set to "False", so the default in Form1_Load applies
            ' on the next start.
            DeleteSetting("IxteVia", "Ping Utility", "SkipStartPage")
        End If

    End Sub

    Private Sub pnlReviewInformation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlReviewInformation.VisibleChanged


        If pnlReviewInformation.Visible Then
            ' N0 gives a whole number with group separators, for example 1234 rows shows as
            ' "1,234" in cultures using a comma.
            lblTotalTargets.Text = grdTargetList.Rows.Count.ToString("N0")
            lblTimeOut.Text = txtTimeOut.Text & "ms"
            lblPacketSize.Text = txtPacketSize.Text & " Bytes"
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' Any tab before the last only advances; the caption set by TabCon1_SelectedTabChanged
        ' decides what happens on the last tab.
        If TabCon1.SelectedTab.Index <> TabCon1.Tabs.Count - 1 Then
            TabCon1.PerformAction(UltraTabControlAction.SelectNextTab)
        ElseIf btnNext.Text = "Ping" Then
            btnBack.Enabled = False
            For Each t As UltraTab In TabCon1.Tabs
                If t.Index <> TabCon1.Tabs.Count - 1 Then t.Enabled = False
            Next
            ' A thread can be started only once, so the state check keeps a second Ping click from
            ' calling Start again.
            If PingThread.ThreadState = Threading.ThreadState.Unstarted Then PingThread.Start()
        ElseIf btnNext.Text = "Finished" Then
            Me.Close()
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        If TabCon1.SelectedTab.Index <> 0 Then TabCon1.PerformAction(UltraTabControlAction.SelectPrevTab)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Button1 makes Yes the default answer; the result is reported to the caller as Cancel.
        If MessageBox.Show("Are you sure you want to cancel this wizard and lose any changes that have been made?", "Cancel Wizard?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub TabCon1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabCon1.SelectedTabChanged


        ' Index 0 is the start page and the last index is the ping page; on the last tab btnBack
        ' keeps whatever state it had.
        If e.Tab.Index = 0 Then
            btnNext.Text = "Start"
            btnBack.Enabled = False
        ElseIf e.Tab.Index = e.Tab.TabControl.Tabs.Count - 1 Then
            btnNext.Text = "Ping"
        Else
            btnNext.Text = "Next >"
            btnBack.Enabled = True
        End If

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Dim dlg As New dlgImport
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If dlg.radImportType.CheckedIndex = 0 Then
                ' CheckedIndex is an Integer passed to a Boolean parameter, so index 0 keeps
                ' existing targets and any other index clears them first.
                ImportFile(dlg.FileToImport, dlg.UltraOptionSet1.CheckedIndex)
            Else
                ImportFromAD(dlg.LDAPPath, dlg.UltraOptionSet1.CheckedIndex, dlg.Username, dlg.Password)
            End If
            dlg.Close()
        End If

    End Sub
    Private Sub ImportFromAD(ByVal LDAPPath As String, ByVal OverwriteExisting As Boolean, Optional ByVal UserName As String = "", Optional ByVal Password As String = "")

        Dim deRoot As System.DirectoryServices.DirectoryEntry = Nothing
        Dim lngCount As Integer


        ' Clearing happens before the directory is contacted, so a failed bind still leaves the
        ' table empty when overwrite was chosen.
        If OverwriteExisting Then dsPing.Tables("Targets").Clear()

        progImport.Minimum = 0
        progImport.Value = 0
        progImport.Maximum = 100
        progImport.Visible = True
        progImport.Text = "Importing"

        Try

            'get the root entry from the active directory
            If UserName.Length > 0 Then
                ' Without a user name the entry binds with the current user's credentials.
                deRoot = New DirectoryEntry(LDAPPath, UserName, Password)
            Else
                deRoot = New DirectoryEntry(LDAPPath)
            End If

            lngCount = 0

            'use the directory searcher for queries
            Using deSearch As New DirectorySearcher(deRoot)

            'so that we get everything we can
            deSearch.PageSize = 1000

            'get the name of each computer in the active directory
            deSearch.PropertiesToLoad.Add("name")
            ' A nonzero PageSize makes the searcher request paged results, so directories with
            ' more computers than the server's size limit still return all of them.
            deSearch.Filter = "((objectClass=computer))"

            btnImport.Enabled = False
            'looping through the results
            Using results As SearchResultCollection = deSearch.FindAll
            For Each result As System.DirectoryServices.SearchResult In results
                ' The loop runs on the UI thread from the import click, so DoEvents keeps the form
                ' repainting during long searches.
                Application.DoEvents()
                Dim dntarget As DataRow = dsPing.Tables("Targets").NewRow
                ' Only the first value of "name" is taken; an object without it throws, leaving
                ' earlier rows added and sending control to the Catch.
                dntarget.Item("TargetName") = result.Properties("name")(0)
                dsPing.Tables("Targets").Rows.Add(dntarget)
                lngCount = lngCount + 1
            Next
            End Using
            End Using
            btnImport.Enabled = True

            ' The bar is not advanced per row; it jumps from 0 to 100 once the search finishes.
            progImport.Value = 100
            progImport.Text = lngCount & " Imported"

        Catch exp As Exception
            btnImport.Enabled = True
            MsgBox("An error occurred: " & exp.Message)
            progImport.Text = "Import failed"
        Finally
            ' Disposal sits in Finally so the bound entry is released whether the search succeeds
            ' or throws.
            If deRoot IsNot Nothing Then deRoot.Dispose()
        End Try
    End Sub

    Private Sub ImportFile(ByVal FileToImport As String, ByVal OverwriteExisting As Boolean)

        Dim reader As System.IO.StreamReader
        Dim OneLine As String
        Dim dtTarget As DataRow

        progImport.Minimum = 0
        ' CountLines uses the same trimmed non-blank rule as the loop below, so Value ends equal
        ' to Maximum and never passes it.
        progImport.Maximum = CountLines(FileToImport)
        progImport.Value = 0

        progImport.Visible = True

        If OverwriteExisting Then dsPing.Tables("Targets").Clear()

        reader = New System.IO.StreamReader(FileToImport)
        OneLine = reader.ReadLine

        Do Until OneLine Is Nothing
            OneLine = OneLine.Trim
            ' Blank or whitespace-only lines are skipped and are not counted.
            If OneLine.Length > 0 Then
                dtTarget = dsPing.Tables("Targets").NewRow
                dtTarget.Item("TargetName") = OneLine
                dsPing.Tables("Targets").Rows.Add(dtTarget)
                progImport.Value += 1
            End If
            OneLine = reader.ReadLine
        Loop

        reader.Close()

        ' Value doubles as the count of imported targets.
        progImport.Text = progImport.Value & " Imported"

    End Sub

    Public Function CountLines(ByVal strFilePath As String) As Integer

        Dim reader As System.IO.StreamReader
        Dim OneLine As String
        Dim intLines As Integer

        reader = New System.IO.StreamReader(strFilePath)
        intLines = 0

        OneLine = reader.ReadLine
        Do Until OneLine Is Nothing

            ' A nonzero Length converts to True, so only lines with non-space text are counted.
            If OneLine.Trim.Length Then intLines += 1
            OneLine = reader.ReadLine

        Loop

        reader.Close()

        Return intLines

    End Function


    Private Sub txtPacketSize_EditorSpinButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles txtPacketSize.EditorSpinButtonClick

        Select Case e.ButtonType
            Case Infragistics.Win.UltraWinEditors.SpinButtonItem.Next
                If Not txtPacketSize.Text = txtPacketSize.MaxValue Then
                    ' The up button doubles the size, so 32 becomes 64; the down button halves it,
                    ' so 64 becomes 32.
                    txtPacketSize.Text = CInt(txtPacketSize.Text) + CInt(txtPacketSize.Text)
                End If
            Case Infragistics.Win.UltraWinEditors.SpinButtonItem.Previous
                If Not txtPacketSize.Text = txtPacketSize.MinValue Then
                    txtPacketSize.Text = CInt(txtPacketSize.Text) / 2
                End If
        End Select

    End Sub

    Private Sub txtTimeOut_EditorSpinButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles txtTimeOut.EditorSpinButtonClick

        Select Case e.ButtonType
            Case Infragistics.Win.UltraWinEditors.SpinButtonItem.Next
                If Not txtTimeOut.Text = txtTimeOut.MaxValue Then
                    ' The timeout moves in steps of 100 ms, and each step stops once the text
                    ' equals the editor's limit.
                    txtTimeOut.Text = CInt(txtTimeOut.Text) + 100
                End If
            Case Infragistics.Win.UltraWinEditors.SpinButtonItem.Previous
                If Not txtTimeOut.Text = txtTimeOut.MinValue Then
                    txtTimeOut.Text = CInt(txtTimeOut.Text) - 100
                End If
        End Select

    End Sub

    Private Sub StartPing()

        Dim TargetRow As DataRow
        Dim CurrentRow As Integer
        Dim bytes() As Byte
        Dim intCount As Integer

        Dim TargetName As String
        Dim bolResolved As Boolean

        bolResolved = False

        pnlReviewInformation.Visible = False
        pnlDeployProgress.Visible = True
        pnlDeployProgress.BringToFront()
        pnlDeployProgress.Dock = DockStyle.Fill
        ' The upper bound is size minus one, so a size of 32 gives a 32-byte buffer; Val returns 0
        ' for text that is not a number, and Max with 0 then gives an empty buffer.
        bytes = New Byte(Math.Max(CInt(Val(txtPacketSize.Text)), 0) - 1) {}
        progOverall.Minimum = 0
        ' Maximum comes from the grid while the loop walks the Targets table, so the bar fills
        ' only when both hold the same number of rows.
        progOverall.Maximum = grdTargetList.Rows.Count
        progOverall.Value = 0
        CurrentRow = -1

        For Each TargetRow In dsPing.Tables("Targets").Rows()
            CurrentRow = CurrentRow + 1
            ' intCount rises for every row, skipped or failed, so progOverall reaches Maximum at
            ' the end.
            intCount = intCount + 1

            'see if we are currently paused
            Do While IsPaused
                ' Paused waits poll every 100 ms, and IsStopped is checked only after the pause
                ' ends, once per target.
                Application.DoEvents()
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            Loop

            If IsStopped Then Exit For

            bolResolved = False

            Try
                TargetName = CStr(TargetRow("TargetName"))

                If bolResolved Then Continue For

                Using p As New System.Net.NetworkInformation.Ping
                Dim hostname As String = "Unable to Resolve"
                Dim ipaddress As String = "Unknown"
                Dim pr As System.Net.NetworkInformation.PingReply

                Try
                    ' Only the first address of the DNS answer is recorded.
                    Dim dnsEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(TargetName.Trim)
                    hostname = dnsEntry.HostName
                    ipaddress = dnsEntry.AddressList(0).ToString
                Catch exp As Exception
                    Dim addr As System.Net.IPAddress = Nothing
                    ' When lookup fails but the text is a literal address, the address itself
                    ' stands in as the host name, so the target is still pinged.
                    If System.Net.IPAddress.TryParse(TargetName.Trim, addr) Then
                        hostname = TargetName.Trim
                        ipaddress = addr.ToString
                    End If
                End Try

                TargetRow("TargetHostName") = hostname
                TargetRow("TargetIP") = ipaddress

                ' The check compares against the placeholder set above, so an unresolved target is
                ' never pinged.
                If hostname = "Unable to Resolve" Then
                    TargetRow("TargetAction") = "Complete"
                    TargetRow("TargetStatus") = "Host not Found"
                    grdDeployProgress.Update()
                    grdDeployProgress.Refresh()
                    ' Continue For skips the progress update at the end of the loop, so it is done
                    ' here.
                    progOverall.Value = intCount
                    Continue For
                End If

                ' A Success or a status other than TimedOut ends this loop. A timeout sends the
                ' same request again with the same timeout and buffer, up to four sends in all.
                Dim timeouts As Integer = 0
                Do

                    pr = p.Send(TargetName.Trim, CInt(txtTimeOut.Text), bytes)
                    Dim time As Long = pr.RoundtripTime
                    Select Case pr.Status
                        Case System.Net.NetworkInformation.IPStatus.Success
                            TargetRow("TargetAction") = "Complete"
                            TargetRow("TargetStatus") = "Responded in " & time & " ms"
                            Exit Do
                        Case System.Net.NetworkInformation.IPStatus.TimedOut
                            'try again, or after the fourth timeout show it as the start page names it
                            timeouts += 1
                            ' Three timeouts loop again; the fourth records the timeout, so a
                            ' silent host costs four times the timeout.
                            If timeouts = 4 Then
                                TargetRow("TargetAction") = "Complete"
                                TargetRow("TargetStatus") = "Request Timed Out"
                                Exit Do
                            End If
                        Case Else
                            TargetRow("TargetAction") = "Complete"
                            ' Other statuses become readable text, for example
                            ' DestinationHostUnreachable shows as "Destination Host Unreachable".
                            TargetRow("TargetStatus") = SplitWords(pr.Status.ToString)
                            Exit Do
                    End Select


                Loop

                grdDeployProgress.Update()
                grdDeployProgress.Refresh()
                End Using

            Catch exp As Exception
                ' Any exception, including one thrown by Send, ends that target as Complete with
                ' the message as its status.
                TargetRow("TargetAction") = "Complete"
                TargetRow("TargetStatus") = exp.Message
            End Try

            progOverall.Value = intCount

        Next

        ' This runs after a normal finish and after IsStopped ends the loop early.
        btnNext.Text = "Finished"

        lblDeploymentProgress.Text = "Complete"
        btnStopDeployment.Visible = False
        btnPauseResume.Visible = False

    End Sub

    Public Function SplitWords(ByVal s As String) As String
        Dim c As Char
        Dim word As String
        For Each c In s
            ' A space goes before each capital letter, and Trim removes the one added before the
            ' first letter.
            If Char.IsUpper(c) Then word &= " "
            word &= c
        Next c
        Return Trim(word)
    End Function


    Private Sub UltraLabel45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel45.Click
        Try
            ' If every target has a progress step the thread is aborted; otherwise btnPauseResume
            ' is clicked to toggle pausing while the dialog is open.
            If PingThread.IsAlive Then
                If progOverall.Value = grdTargetList.Rows.Count Then
                    PingThread.Abort()
                Else
                    btnPauseResume.PerformClick()
                End If

            End If
        Catch ex As Exception

        End Try
        ' Slashes in the short date are replaced with dashes because a slash cannot appear in a
        ' file name.
        Dim strName As String = "Ping Results " & Now.ToShortDateString.Replace("/"c, "-"c) & Format(Now, " HHmm") & ".xls"
        sfdExcel.FileName = strName
        If sfdExcel.ShowDialog = DialogResult.OK AndAlso sfdExcel.FileName.Length > 0 Then
            UltraGridExcelExporter1.Export(grdDeployProgress, sfdExcel.FileName)
        End If
        Try
            ' A second click toggles btnPauseResume back, so a run paused above resumes once the
            ' export is done.
            btnPauseResume.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button caption is the pause state: "Pause" means running, "Resume" means paused.
    ''' </summary>
    Private Sub btnPauseResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPauseResume.Click

        If btnPauseResume.Text = "Pause" Then
            IsPaused = True
            btnPauseResume.Text = "Resume"
        Else
            IsPaused = False
            btnPauseResume.Text = "Pause"
        End If

    End Sub

    Private Sub btnStopDeployment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopDeployment.Click

        ' Button2 makes No the default, so pressing Enter does not stop the run.
        If MessageBox.Show("Are you sure you want to cancel this Ping operation?", "Cancel Ping", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            ' The flag is set before the abort so the loop also exits at its next check if the
            ' abort does not end it.
            IsStopped = True
            Try
                PingThread.Abort()
            Catch ex As Exception

            End Try
            btnNext.Text = "Finished"
            lblDeploymentProgress.Text = "Ping Operation Cancelled"
        End If

    End Sub
    Private Sub btnBeginDeployment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeginDeployment.Click

        If PingThread.ThreadState = Threading.ThreadState.Unstarted Then PingThread.Start()

    End Sub
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Exceptions from aborting, for example when the thread was never started, are ignored
            ' so closing always proceeds.
            PingThread.Abort()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelp.Click
        LaunchHelp()
    End Sub

    Private Sub LaunchHelp()
        Try
            ' Process.Start opens the help file with whatever program is associated with its type.
            System.Diagnostics.Process.Start(HelpFile)
        Catch ex As Exception
            ' The result of WriteToEventLog is ignored, so a failed log write is silent.
            WriteToEventLog("Unable to launch help file " & HelpFile & ": " & ex.Message)
        End Try
    End Sub

    Public Function WriteToEventLog(ByVal Entry As String, _
            Optional ByVal AppName As String = "System Availability Utility", _
            Optional ByVal EventType As  _
               System.Diagnostics.EventLogEntryType = _
               System.Diagnostics.EventLogEntryType.Error, _
            Optional ByVal LogName As String = "Application") As Boolean

        'Purpose : Sends logging information to the Event Log
        '          (by default uses the default System Event Logging.)
        '          This is an optional name as the entry will be sent
        '          to the Applications log and this is what will appear
        '          in the source column.  However, if the AppName is
        '          input then if used will appear as the
        '          Source.  This is useful when you want to be able
        '          to have an easy way to filter just the entries that
        '          you are looking for in the Event Log.


        'Arguments: Entry = String to enter into the Event Log
        '           AppName = optional, AppName is used as the source key
        '                     in the Event Log, also.  This will be required
        '                     the first time that you call this function to
        '                     create the source key in the Log.  This defaults
        '                     to "System Availability Utility", when not supplied.
        '           EventType = Specified Event Type (defaults to Error)
        '           LogName = Specifies Either Application or System

        Dim objEventLog As New System.Diagnostics.EventLog()

        Try
            'Register the App as an Event Source
            If Not System.Diagnostics.EventLog.SourceExists(AppName) Then

                ' Creating a source usually needs administrative rights; any failure here falls
                ' into the Catch and returns False.
                System.Diagnostics.EventLog.CreateEventSource(AppName, LogName)

            End If

            objEventLog.Source = AppName

            'WriteEntry is overloaded; this is one
            'of 10 ways to call it
            objEventLog.WriteEntry(Entry, EventType)

            Return True

        Catch ex As Exception
            ' Any failure, whether checking, creating or writing, reports False instead of
            ' raising.
            Return False
        End Try

    End Function

End Class

''' <summary>
''' Members are numbered from 0, so OrganizationalUnit is 0 and Other is 10.
''' </summary>
Public Enum ADObjectCategory
    OrganizationalUnit
    Computer
    Person
    Group
    GlobalGroup
    TrustedDomain
    Domain
    Container
    Server
    DomainController
    Other
End Enum
''' <summary>
''' As a structure it is copied on assignment, but Entry is a reference, so copies still share one
''' DirectoryEntry.
''' </summary>
Public Structure ADProps
    Dim Entry As DirectoryServices.DirectoryEntry
    Dim ADPath As String
    Dim Name As String
    Dim TypeOfObject As ADObjectCategory
    ''' <summary>
    ''' Enumerated and NumberOfChildren hold state about an entry's children alongside its path and
    ''' category.
    ''' </summary>
    Dim Enumerated As Boolean
    Dim NumberOfChildren As Integer
End Structure
