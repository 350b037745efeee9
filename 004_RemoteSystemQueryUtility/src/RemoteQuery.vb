' Runs the inventory query for one target row on its own worker and records the outcome in the
' form's Results table and in the target's grid row. The constructor binds the form, the target
' row and the form's dataset. QuerySystem then finds or creates the result row, pings the host,
' opens a WMI connection, and fills one column per selected item for each category ticked on the
' form. Every finished path sets IsComplete and qt.isComplete, releases one running instance on
' the form once, and calls CompleteIfLastRow. If Timer_Tick fires while IsComplete is still False,
' it writes a timeout status and raises TimeoutQuery, whose handler releases the instance,
' disposes the WMI connection and cancels the worker. qt must be assigned before QuerySystem runs,
' because QuerySystem writes to it before any other check.
#Region " Imports "

Imports Infragistics.Win.UltraWinGrid
Imports System.Threading
Imports Microsoft.Win32
Imports Infragistics.Win
Imports System.DirectoryServices
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices

#End Region

Public Class RemoteQuery

#Region " Private Variables "
    ''' <summary>
    ''' The owning form supplies the option controls, item grids, progress bar and dataset, and it
    ''' is also the object every SyncLock here locks on.
    ''' </summary>
    Private m_frm As frmMain
    ''' <summary>
    ''' The target's row, whose TargetAction and TargetStatus columns show this query's progress.
    ''' </summary>
    Private row As DataRow
    ''' <summary>
    ''' The form's dataset; its Results table holds the result rows, matched to targets by the
    ''' "Target Name" column.
    ''' </summary>
    Private dsResults As DataSet
    ''' <summary>
    ''' Stays Nothing until QuerySystem reuses an existing result row or creates a new one.
    ''' </summary>
    Private dr As DataRow = Nothing
    Public m_thread As System.Threading.Thread
    ''' <summary>
    ''' Set on each path that ends QuerySystem; Timer_Tick reports a timeout only while it is still
    ''' False.
    ''' </summary>
    Private IsComplete As Boolean = False
    Public bg As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Compared against the last target index in CompleteIfLastRow to decide whether this query
    ''' ends the run.
    ''' </summary>
    Public rowIndex As Integer
    ''' <summary>
    ''' Minutes; only used in the timeout message text.
    ''' </summary>
    Public Timeout As Integer
    ''' <summary>
    ''' Receives the same result row and the completion flag, so its holder sees this query's
    ''' outcome.
    ''' </summary>
    Public qt As QueryThread
    ''' <summary>
    ''' Ensures SetInstances(-1) runs at most once even when both the timeout handler and a normal
    ''' ending reach it.
    ''' </summary>
    Private SubtractedAlready As Boolean = False

#End Region

    ''' <summary>
    ''' Assigned only once QuerySystem reaches the connection step, so the timeout handler can meet
    ''' Nothing here.
    ''' </summary>
    Private wmi As WMIQuery

    'Constructor
    Public Sub New(ByVal frm As frmMain, ByVal grow As DataRow)
        m_frm = frm
        row = grow
        dsResults = m_frm.dsResults

        ' Wiring the handler to this instance's own event means RaiseEvent in Timer_Tick runs the
        ' cleanup for this same query.
        AddHandler TimeoutQuery, AddressOf TimeoutQuery_Handler
    End Sub

    Public Event TimeoutQuery()
    ''' <summary>
    ''' Each step has its own Try so that a failure in one does not skip the next; for example, wmi
    ''' is still Nothing if the timeout fires during the ping.
    ''' </summary>
    Private Sub TimeoutQuery_Handler()
        Try
            If Not SubtractedAlready Then
                m_frm.SetInstances(-1)
                SubtractedAlready = True
            End If
        Catch ex As Exception
        End Try

        Try
            wmi.Dispose()
        Catch ex As Exception
        End Try

        Try

            ' CancelAsync only sets CancellationPending, and it throws when the worker does not
            ' support cancellation; that exception is swallowed here.
            bg.CancelAsync()
            bg.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    'Thread's Timer 
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        ' The timer is stopped and disposed before anything else, so it fires once per query.
        Dim t As System.Timers.Timer = CType(sender, System.Timers.Timer)
        t.Stop()
        t.Dispose()

        ' A query that already finished leaves its status and counters untouched when the timer
        ' fires late.
        If Not IsComplete Then
            Try
                m_frm.WriteLine(row("TargetName") & ",Querying," & "An error occurred: The query thread did not complete within a " & Timeout & " minute time frame and was terminated.")
                Try
                    m_frm.progOverall.Value += 1
                Catch : End Try
                SyncLock m_frm
                dr("Status") = "An error occurred: The query thread did not complete within a " & Timeout & " minute time frame and was terminated."
                row("TargetStatus") = "An error occurred: The query thread did not complete within a " & Timeout & " minute time frame and was terminated."
                End SyncLock
            Catch ex As Exception
            End Try
            Try
                RaiseEvent TimeoutQuery()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the full query for this target, in this order: result row, ping, WMI connect, then each
    ''' ticked category, then the completion bookkeeping.
    ''' </summary>
    Public Sub QuerySystem()
        'Set progress bar values
        m_frm.progOverall.Minimum = 0
        ' The maximum equals the target count, and each target adds exactly one to Value on
        ' whichever path it ends, so the bar fills as targets finish.
        m_frm.progOverall.Maximum = m_frm.grdTargetList.Rows.Count

        'See if we are restarting the query
        If Not m_frm.RestartingQuery Then
            'See if we already have results for this machine IE we are running an 
            'extended query subsequent to the completion of the first query 
            Try
                ' The first Results row with the same target name is reused, so an extended query
                ' adds columns to that row instead of creating a second one; if the lookup throws,
                ' dr stays Nothing and a new row is made.
                For Each result As DataRow In dsResults.Tables("Results").Rows
                    If result("Target Name") = row("TargetName") Then
                        dr = result
                        Exit For
                    End If
                Next
            Catch ex As Exception
            End Try 'Ignore - first query, not extended query (optional query)
            ' The flag lives on the form, so while it stays True, later instances skip this lookup
            ' and go straight to creating a row.
            m_frm.RestartingQuery = True
        End If

        If dr Is Nothing Then
            'Set data row's initial values
            ' The Results and Targets tables take one writer at a time: the query workers and
            ' tmrQueue_Tick change them under the form's lock, the one WriteLine takes.
            SyncLock m_frm
            ' NewRow only builds a row with the table's columns; it is handed to InsertIntoQueue
            ' rather than added here.
            dr = dsResults.Tables("Results").NewRow
            dr.BeginEdit()
            dr("Target Name") = row("TargetName")
            dr("Status") = "Querying"
            dr.EndEdit()
            End SyncLock
            'Insert data row into the datatable
            m_frm.InsertIntoQueue(dr)
        End If

        ' qt holds the same row object, so later writes to dr are visible through it.
        qt.dr = dr

        'Force the grid to repaint itself
        m_frm.grdDeployProgress.Refresh()

        'Let's check the availability of the machine
        SyncLock m_frm
        ' "Pinging" can stay visible for a long time, because IsAvailable retries; on the IPSec
        ' path that is up to 11 sends of 2 s each plus 10 waits of 2 s.
        row.BeginEdit()
        row("TargetAction") = "Pinging"
        row.EndEdit()
        End SyncLock


        Dim exHost As String
        Try
            SyncLock m_frm
            ' The target row stays in edit mode through the ping, and each branch below ends the
            ' edit.
            row.BeginEdit()
            End SyncLock

            ' exHost is filled by IsAvailable only when it returns False, and is then used as the
            ' reason text.
            If Not IsAvailable(row("TargetName"), exHost) Then
                m_frm.WriteLine(row("TargetName") & ",Pinging,Unavailable: " & exHost)
                Try
                    m_frm.progOverall.Value += 1
                Catch : End Try
                SyncLock m_frm
                dr.BeginEdit()
                End SyncLock
                dr("Status") = "Unavailable: " & exHost
                row("TargetStatus") = "Unavailable: " & exHost
                If Not SubtractedAlready Then
                    m_frm.SetInstances(-1)
                    SubtractedAlready = True
                End If
                IsComplete = True
                qt.isComplete = True
                SyncLock m_frm
                row.EndEdit()
                dr.EndEdit()
                End SyncLock
                ' An unreachable host still counts as a finished target for the end-of-run check.
                CompleteIfLastRow()
                Exit Sub
            End If
            SyncLock m_frm
            row.EndEdit()
            End SyncLock
        Catch ex As Exception
            ' Reached when the ping or the row edits throw (IsAvailable handles its own ping
            ' errors); the message becomes the status and the target is treated as finished.
            SyncLock m_frm
            dr("Status") = ex.Message
            row("TargetStatus") = ex.Message
            row.EndEdit()
            dr.EndEdit()
            End SyncLock
            If Not SubtractedAlready Then
                m_frm.SetInstances(-1)
                SubtractedAlready = True
            End If
            IsComplete = True
            qt.isComplete = True
            CompleteIfLastRow()
            Exit Sub
        End Try

        ' If the edit calls throw, the Catch logs the error and sets the same two values again
        ' without BeginEdit or EndEdit.
        SyncLock m_frm
        Try
            row.BeginEdit()
            row("TargetAction") = "Querying"
            row("TargetStatus") = "In Progress..."
            row.EndEdit()
        Catch ex As Exception
            m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            row("TargetAction") = "Querying"
            row("TargetStatus") = "In Progress..."
        End Try
        End SyncLock

        'Let's connect to the machine
        Try
            ' Index 1 selects the form's alternate credentials; otherwise Nothing is passed for
            ' both user name and password.
            If m_frm.optAccount.CheckedIndex = 1 Then
                wmi = New WMIQuery(row("TargetName"), m_frm.UserName, m_frm.Password)
            Else
                wmi = New WMIQuery(row("TargetName"), Nothing, Nothing)
            End If
        Catch ex As Exception
            SyncLock m_frm
            dr("Status") = ex.Message
            row("TargetStatus") = ex.Message
            End SyncLock
        End Try
 
        ' Connection failure path: it logs, advances the bar, sets the status, releases the
        ' instance and ends the query.
        If Not wmi.IsConnected Then
            SyncLock m_frm
            Try
                ' WriteLine takes the same form lock; Monitor locks are re-entrant for the same
                ' thread, so calling it inside this SyncLock does not block.
                m_frm.WriteLine(row("TargetName") & ",Connecting to WMI,Unable to connect: " & wmi.GetLastError)
            Catch ex As Exception
                dr("Status") = ex.Message
                row("TargetStatus") = ex.Message
            End Try

            Try
                m_frm.progOverall.Value += 1
            Catch ex As Exception
                dr("Status") = ex.Message
                row("TargetStatus") = ex.Message
            End Try

            Try
                dr("Status") = "Unable to connect: " & wmi.GetLastError
                row("TargetStatus") = "Unable to connect: " & wmi.GetLastError
            Catch ex As Exception
                dr("Status") = ex.Message
                row("TargetStatus") = ex.Message
            End Try
            End SyncLock

            If Not SubtractedAlready Then
                m_frm.SetInstances(-1)
                SubtractedAlready = True
            End If

            IsComplete = True
            qt.isComplete = True

            Try
                wmi.Dispose()
            Catch ex As Exception
                'Eat error
            End Try

            CompleteIfLastRow()
            Exit Sub
        End If

        ' Both rows stay in edit mode through every category, so the values written below are held
        ' as proposed values until the EndEdit calls at the end.
        SyncLock m_frm
        row.BeginEdit()
        dr.BeginEdit()
        End SyncLock

        'Let's do the query here
        Try 'File System
            ' Every category follows the same pattern: fetch one WMI object, then for each
            ' item-grid row ticked in cell 0 and not filtered out, read the property named in
            ' ItemPropertyName into column "<category> - <ItemName>". A missing object or a failed
            ' read gives "<NO DATA>".
            Dim tmp As UltraGridRow
            If m_frm.chkFileSystem.Checked Then
                Try
                    m_frm.WriteLine(row("TargetName") & ",FILE SYSTEM,QUERY STARTED")
                Catch ex As Exception
                End Try

                ' An empty file name skips the category without writing any column.
                If m_frm.txtFileName.Text <> "" Then
                    Try
                        Dim datafile As ROOT.CIMV2.DataFile = wmi.GetWMIFile(m_frm.txtFileName.Text)
                        If Not datafile Is Nothing Then
                            For Each tmp In [m_frm].grdFileItems.Rows
                                If tmp.Cells(0).Value = True AndAlso Not tmp.IsFilteredOut Then
                                    Try
                                        ' Enum ToString gives the member name, so an item named
                                        ' "Size" lands in column "File - Size"; that column must
                                        ' already exist in the Results table, or the assignment
                                        ' throws.
                                        dr.Item(Win32Object.File.ToString & " - " & tmp.Cells("ItemName").Value) = _
                                            ProperlyFormatted(datafile.LateBoundObject(CStr(tmp.Cells("ItemPropertyName").Value)))
                                    Catch ex As Exception
                                        m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
                                        dr.Item(Win32Object.File.ToString & " - " & tmp.Cells("ItemName").Value) = "<NO DATA>"
                                    End Try
                                End If
                            Next
                            m_frm.WriteLine(row("TargetName") & ",FILE SYSTEM,COMPLETE")
                        Else
                            ' When the file is missing, every selected item still gets "<NO
                            ' DATA>", so the result row has no blank cells for this category.
                            m_frm.WriteLine(row("TargetName") & ",FILE SYSTEM,FILE NOT FOUND")
                            For Each tmp In [m_frm].grdFileItems.Rows
                                If tmp.Cells(0).Value = True AndAlso Not tmp.IsFilteredOut Then
                                    dr.Item(Win32Object.File.ToString & " - " & tmp.Cells("ItemName").Value) = "<NO DATA>"
                                End If
                            Next
                        End If
                    Catch ex As Exception
                        m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
                    End Try
                End If
            End If
        Catch : End Try

        'Services
        Dim svcRow As UltraGridRow
        If m_frm.chkServices.Checked Then
            m_frm.WriteLine(row("TargetName") & ",SERVICE,QUERY STARTED")
            If m_frm.txtServiceInfo.Text <> "" Then
                Try
                    ' The service lookup mode comes from ddServiceQueryType, converted to Integer
                    ' and passed with the text to match.
                    Dim Service As ROOT.CIMV2.Service = wmi.GetWMIService(m_frm.txtServiceInfo.Text, CInt(m_frm.ddServiceQueryType.Value))
                    If Not Service Is Nothing Then
                        For Each svcRow In [m_frm].grdServiceItems.Rows
                            If svcRow.Cells(0).Value = True AndAlso Not svcRow.IsFilteredOut Then
                                Try
                                    dr.Item(Win32Object.Service.ToString & " - " & _
                                        svcRow.Cells("ItemName").Value) = ProperlyFormatted(Service.LateBoundObject(CStr(svcRow.Cells("ItemPropertyName").Value)))
                                Catch ex As Exception 'Catch that eats the error when an error occurs during processing
                                    dr.Item(Win32Object.Service.ToString & " - " & svcRow.Cells("ItemName").Value) = "<NO DATA>"
                                End Try
                            End If
                        Next
                        m_frm.WriteLine(row("TargetName") & ",SERVICE,COMPLETE")
                    Else
                        m_frm.WriteLine(row("TargetName") & ",SERVICE,SERVICE NOT FOUND")
                        For Each svcRow In [m_frm].grdServiceItems.Rows
                            If svcRow.Cells(0).Value = True AndAlso Not svcRow.IsFilteredOut Then
                                dr.Item(Win32Object.Service.ToString & " - " & svcRow.Cells("ItemName").Value) = "<NO DATA>"
                            End If
                        Next
                    End If
                Catch ex As Exception
                    m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
                End Try
            End If
        End If

        Dim compRow As UltraGridRow
        If m_frm.chkComputer.Checked Then 'Computer System
            m_frm.WriteLine(row("TargetName") & ",COMPUTER,QUERY STARTED")
            Try
                ' Every computer item is read from the single object this call returns.
                Dim computersys As ROOT.CIMV2.ComputerSystem = wmi.GetWMIComputerSystem()
                If Not computersys Is Nothing Then
                    For Each compRow In [m_frm].grdComputerItems.Rows
                        If compRow.Cells(0).Value = True AndAlso Not compRow.IsFilteredOut Then
                            Try
                                dr.Item(Win32Object.Computer.ToString & " - " & compRow.Cells("ItemName").Value) = _
                                    ProperlyFormatted(computersys.LateBoundObject(CStr(compRow.Cells("ItemPropertyName").Value)))
                            Catch ex As Exception
                                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
                                dr.Item(Win32Object.Computer.ToString & " - " & compRow.Cells("ItemName").Value) = "<NO DATA>"
                            End Try
                        End If
                    Next
                    m_frm.WriteLine(row("TargetName") & ",COMPUTER,COMPLETE")
                Else
                    m_frm.WriteLine(row("TargetName") & ",COMPUTER,UNABLE TO RETRIEVE INFORMATION")
                    For Each compRow In [m_frm].grdComputerItems.Rows
                        If compRow.Cells(0).Value = True AndAlso Not compRow.IsFilteredOut Then
                            dr.Item(Win32Object.Computer.ToString & " - " & compRow.Cells("ItemName").Value) = "<NO DATA>"
                        End If
                    Next
                End If
            Catch ex As Exception
                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            End Try
        End If

        Dim osRow As UltraGridRow
        If m_frm.chkOS.Checked Then 'Operating System
            m_frm.WriteLine(row("TargetName") & ",OPERATING SYSTEM,QUERY STARTED")
            Try
                Dim OS As ROOT.CIMV2.OperatingSystem = wmi.GetWMIOperatingSystem()
                If Not OS Is Nothing Then
                    For Each osRow In [m_frm].grdOSItems.Rows
                        If osRow.Cells(0).Value = True AndAlso Not osRow.IsFilteredOut Then
                            Try
                                ' The "UserName" item is not read from the OS object;
                                ' GetLoggedOnUserName supplies it instead.
                                If osRow.Cells("ItemPropertyName").Value = "UserName" Then
                                    dr.Item(Win32Object.OS.ToString & " - " & osRow.Cells("ItemName").Value) = wmi.GetLoggedOnUserName()
                                Else
                                    dr.Item(Win32Object.OS.ToString & " - " & osRow.Cells("ItemName").Value) = _
                                        ProperlyFormatted(OS.LateBoundObject(CStr(osRow.Cells("ItemPropertyName").Value)))
                                End If
                            Catch ex As Exception
                                dr.Item(Win32Object.OS.ToString & " - " & osRow.Cells("ItemName").Value) = "<NO DATA>"
                            End Try
                        End If
                    Next
                    m_frm.WriteLine(row("TargetName") & ",OPERATING SYSTEM,COMPLETE")
                Else
                    m_frm.WriteLine(row("TargetName") & ",OPERATING SYSTEM,UNABLE TO RETRIEVE INFORMATION")
                    For Each osRow In [m_frm].grdOSItems.Rows
                        If osRow.Cells(0).Value = True AndAlso Not osRow.IsFilteredOut Then
                            dr.Item(Win32Object.OS.ToString & " - " & osRow.Cells("ItemName").Value) = "<NO DATA>"
                        End If
                    Next
                End If
            Catch ex As Exception
                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            End Try
        End If

        Dim netRow As UltraGridRow
        If m_frm.chkNetwork.Checked Then 'Network Connections
            m_frm.WriteLine(row("TargetName") & ",NETWORK,QUERY STARTED")
            Try
                ' Only the configuration object that GetWMINetwork returns is read, so all network
                ' items come from that one object.
                Dim network As ROOT.CIMV2.NetworkAdapterConfiguration = wmi.GetWMINetwork()
                If Not network Is Nothing Then
                    For Each netRow In [m_frm].grdNetworkItems.Rows
                        If netRow.Cells(0).Value = True AndAlso Not netRow.IsFilteredOut Then
                            Try
                                dr.Item(Win32Object.Network.ToString & " - " & netRow.Cells("ItemName").Value) = _
                                    ProperlyFormatted(network.LateBoundObject(CStr(netRow.Cells("ItemPropertyName").Value)))
                            Catch ex As Exception
                                dr.Item(Win32Object.Network.ToString & " - " & netRow.Cells("ItemName").Value) = "<NO DATA>"
                            End Try
                        End If
                    Next
                    m_frm.WriteLine(row("TargetName") & ",NETWORK,COMPLETE")
                Else
                    m_frm.WriteLine(row("TargetName") & ",NETWORK,UNABLE TO RETRIEVE INFORMATION")
                    For Each netRow In [m_frm].grdNetworkItems.Rows
                        If netRow.Cells(0).Value = True AndAlso Not netRow.IsFilteredOut Then
                            dr.Item(Win32Object.Network.ToString & " - " & netRow.Cells("ItemName").Value) = "<NO DATA>"
                        End If
                    Next
                End If
            Catch ex As Exception
                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            End Try
        End If

        Dim prnRow As UltraGridRow
        If m_frm.chkPrinters.Checked Then 'Printers
            m_frm.WriteLine(row("TargetName") & ",PRINTER,QUERY STARTED")
            Try
                ' Printer selection uses the query type from ddPrinterQueryType together with the
                ' name typed on the form.
                Dim printer As ROOT.CIMV2.Printer = wmi.GetWMIPrinter(CInt(m_frm.ddPrinterQueryType.Value), m_frm.txtPrinterName.Text)
                If Not printer Is Nothing Then
                    For Each prnRow In [m_frm].grdPrinterItems.Rows
                        If prnRow.Cells(0).Value = True AndAlso Not prnRow.IsFilteredOut Then
                            Try
                                dr.Item(Win32Object.Printer.ToString & " - " & prnRow.Cells("ItemName").Value) = _
                                    ProperlyFormatted(printer.LateBoundObject(CStr(prnRow.Cells("ItemPropertyName").Value)))
                            Catch ex As Exception
                                dr.Item(Win32Object.Printer.ToString & " - " & prnRow.Cells("ItemName").Value) = "<NO DATA>"
                            End Try
                        End If
                    Next
                    m_frm.WriteLine(row("TargetName") & ",PRINTER,COMPLETE")
                Else
                    m_frm.WriteLine(row("TargetName") & ",PRINTER,PRINTER NOT FOUND")
                    For Each prnRow In [m_frm].grdPrinterItems.Rows
                        If prnRow.Cells(0).Value = True AndAlso Not prnRow.IsFilteredOut Then
                            dr.Item(Win32Object.Printer.ToString & " - " & prnRow.Cells("ItemName").Value) = "<NO DATA>"
                        End If
                    Next
                End If
            Catch ex As Exception
                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            End Try
        End If

        'Registry
        If m_frm.chkRegistry.Checked Then
            m_frm.WriteLine(row("TargetName") & ",REGISTRY,QUERY STARTED")
            Try
                ' The dropdown holds a hive member name, so "LocalMachine" parses to
                ' RegistryHive.LocalMachine; an unknown name throws ArgumentException, which the
                ' Catch below logs.
                Dim hive As Microsoft.Win32.RegistryHive = CType(System.Enum.Parse(GetType(Microsoft.Win32.RegistryHive), CStr(m_frm.ddRegistryHive.Value)), Microsoft.Win32.RegistryHive)
                Dim registryValue As String
                registryValue = wmi.GetRegistryValue(hive, m_frm.txtKeyPath.Text, m_frm.txtValue.Text, CInt(m_frm.ddValueType.Value))
                ' Only Nothing counts as not found; an empty string is stored as it is.
                If Not registryValue Is Nothing Then
                    ' The registry category fills one fixed column instead of following the
                    ' item-grid pattern.
                    dr("Registry - Value") = registryValue
                    m_frm.WriteLine(row("TargetName") & ",REGISTRY,COMPLETE")
                Else
                    m_frm.WriteLine(row("TargetName") & ",REGISTRY,KEY OR VALUE NOT FOUND")
                    dr("Registry - Value") = "<NO DATA>"
                End If
            Catch ex As Exception
                m_frm.WriteLine(row("TargetName") & ",ERROR," & ex.Message)
            End Try
        End If

        'Read a text file
        If m_frm.chkReadTextFile.Checked Then
            m_frm.WriteLine(row("TargetName") & ",READ TEXT FILE,QUERY STARTED")
            ' The path is reached through the administrative share: target "PC01" and path
            ' "C:\logs\app.log" give "\\PC01\C$\logs\app.log"; every colon in the path is
            ' replaced.
            Dim strFile As String = "\\" & row("TargetName") & "\" & m_frm.txtFileToRead.Text.Replace(":", "$")
            Dim bolFlag As Boolean = True
            Dim found As Boolean = False
            ' For a UNC path, GetPathRoot returns the share root, "\\PC01\C$" in the example,
            ' which is what net use maps; the exit code of net.exe is not read.
            If m_frm.optAccount.CheckedIndex = 1 Then
                'Map the administrative share with the alternate credentials
                Dim prMap As New System.Diagnostics.Process
                prMap.StartInfo.FileName = "net.exe"
                prMap.StartInfo.Arguments = "use " & QuoteArgument(System.IO.Path.GetPathRoot(strFile)) & " /USER:" & QuoteArgument(m_frm.UserName) & " " & QuoteArgument(m_frm.txtPassword.Text)
                prMap.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                prMap.Start()
                Application.DoEvents()
                prMap.WaitForExit()
            End If

            'Check if the file exists
            Try
                ' File.Exists returns False instead of throwing when the path cannot be accessed,
                ' so "File Not Found" covers that case too.
                If Not System.IO.File.Exists(strFile) Then
                    dr("Read File Result") = "File Not Found"
                    bolFlag = False
                End If
            Catch ex As Exception
                dr("Read File Result") = "Error: " & ex.Message
                bolFlag = False
            End Try
            If Not bolFlag Then
                m_frm.WriteLine(row("TargetName") & ",READ TEXT FILE,FILE NOT FOUND")
            End If

            Try
                If bolFlag Then
                    Dim objReader As IO.StreamReader = System.IO.File.OpenText(strFile)
                    Dim strLine As String
                    Dim comp As CompareMethod
                    ' With InStr, Binary compares case-sensitively and Text compares
                    ' case-insensitively; the Starting and Ending cases below reuse the same
                    ' choice.
                    comp = CType(IIf(m_frm.chkMatchCase.Checked, CompareMethod.Binary, CompareMethod.Text), CompareMethod)

                    ' Reading stops at the first matching line, and only that line is stored; with
                    ' match case off and "Containing" set to "error", the lines "ok" then "Error
                    ' 5" store "Error 5".
                    Do While (objReader.Peek <> -1)
                        If found Then
                            Exit Do
                        End If
                        strLine = objReader.ReadLine()

                        ' A dropdown value other than these three never matches, so the result
                        ' ends as "Text Not Found".
                        Select Case m_frm.ddReturnLineType.Value
                            Case "Containing"
                                If InStr(strLine, m_frm.txtTextToFind.Text, comp) > 0 Then
                                    dr("Read File Result") = strLine
                                    found = True
                                End If
                            Case "Starting"
                                If comp = CompareMethod.Binary Then 'case sensitive
                                    If strLine.StartsWith(m_frm.txtTextToFind.Text) Then
                                        dr("Read File Result") = strLine
                                        found = True
                                    End If
                                Else
                                    ' Case-insensitive matching is done by upper-casing both sides
                                    ' before the comparison.
                                    If strLine.ToUpper.StartsWith(m_frm.txtTextToFind.Text.ToUpper) Then
                                        dr("Read File Result") = strLine
                                        found = True
                                    End If
                                End If
                            Case "Ending"
                                If comp = CompareMethod.Binary Then 'case sensitive
                                    If strLine.EndsWith(m_frm.txtTextToFind.Text) Then
                                        dr("Read File Result") = strLine
                                        found = True
                                    End If
                                Else
                                    If strLine.ToUpper.EndsWith(m_frm.txtTextToFind.Text.ToUpper) Then
                                        dr("Read File Result") = strLine
                                        found = True
                                    End If
                                End If
                        End Select
                    Loop
                    If Not found Then
                        dr("Read File Result") = "Text Not Found"
                    End If
                    objReader.Close()
                End If
            Catch ex As Exception
                'no action, this catch eats the error of un-readable files
            End Try

            m_frm.WriteLine(row("TargetName") & ",READ TEXT FILE,COMPLETE")

            ' This removes the mapping made above for the same share root, but only when alternate
            ' credentials were used.
            If m_frm.optAccount.CheckedIndex = 1 Then
                'Remove the mapped share
                Dim prMap As New System.Diagnostics.Process
                prMap.StartInfo.FileName = "net.exe"
                prMap.StartInfo.Arguments = "use " & QuoteArgument(System.IO.Path.GetPathRoot(strFile)) & " /DELETE"
                prMap.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                prMap.Start()
                Application.DoEvents()
                prMap.WaitForExit()
            End If

        End If

        'Update data row
        SyncLock m_frm
        ' Reached even when individual categories failed; those failures appear only in the log
        ' and in "<NO DATA>" cells.
        dr("Status") = "Complete"
        row("TargetStatus") = "Complete"
        row.EndEdit()
        dr.EndEdit()
        End SyncLock

        Try
            m_frm.progOverall.Value += 1
        Catch : End Try

        CompleteIfLastRow()

        If Not SubtractedAlready Then
            m_frm.SetInstances(-1)
            SubtractedAlready = True
        End If

        IsComplete = True
        qt.isComplete = True
        m_frm.grdDeployProgress.Refresh()

        wmi.Dispose()
    End Sub

    ''' <summary>The run completes when the last target's query ends, whichever way it ends.</summary>
    Private Sub CompleteIfLastRow()
        ' Errors, for example a missing Targets table, are swallowed, so a failed check never ends
        ' the query with an exception.
        Try
            ' The last target queried: the table's last row, or the tenth where the trial stops.
            If rowIndex = Math.Min(m_frm.dsRemoteInstall.Tables("Targets").Rows.Count, 10) - 1 Then 'assumes that the targets are being queried in order
                m_frm.progOverall.Value = m_frm.progOverall.Maximum
                m_frm.DeploymentCompleted()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wraps a net.exe argument in quotes and escapes inner quotes: ab"c becomes "ab\"c", and
    ''' Nothing becomes "".
    ''' </summary>
    Private Function QuoteArgument(ByVal value As String) As String
        If value Is Nothing Then value = ""
        Return """" & value.Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Any failure to resolve the address returns "" instead of throwing.
    ''' </summary>
    Public Function IPToHostName(ByVal IPAddress As String) As String
        Dim entry As IPHostEntry
        Try
            entry = Dns.Resolve(IPAddress)
            Return entry.HostName
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Converts a WMI property value to display text: UInt64 values go through the form's
    ''' ConvertBytes, and CIM datetime strings are converted to date and time text.
    ''' </summary>
    Public Function ProperlyFormatted(ByVal someObj As Object) As String
        Dim max As Integer
        Dim str As String

        ' Nothing and empty strings both give "<NO DATA>". Other values (Boolean, integers) give
        ' their text.
        If Not someObj Is Nothing Then
            'Format filesize
            If TypeOf someObj Is UInt64 Then
                Return m_frm.ConvertBytes(Convert.ToInt64(someObj))
            ElseIf TypeOf someObj Is String Then
                ' The check matches the CIM datetime layout yyyymmddHHMMSS.mmmmmmsUUU, with a
                ' 1-based InStr giving "." at 15 and the offset sign "-" at 22.
                If Not someObj = "" Then
                    'Format datetime information
                    If InStr(CStr(someObj), ".") = 15 AndAlso InStr(CStr(someObj), "-") = 22 Then
                        'Converting datetime string into datetime object for easy string output
                        Return CStr(ROOT.CIMV2.DataFile.ToDateTime(CStr(someObj)))
                    Else
                        Return CStr(someObj)
                    End If
                Else
                    Return "<NO DATA>"
                End If
            ElseIf TypeOf someObj Is Array Then
                ' Array elements are joined with commas, so {1,2,3} gives "1,2,3"; an empty array
                ' has upper bound -1, the loop does not run, and str is returned as Nothing.
                max = CType(someObj, Array).GetUpperBound(0)
                For i As Integer = 0 To max
                    If i <> max Then
                        str = str & CType(someObj, Array)(i) & ","
                    Else
                        str = str & CType(someObj, Array)(i)
                    End If
                Next
                Return str
            Else
                Return CStr(someObj)
            End If
        Else
            Return "<NO DATA>"
        End If
    End Function

    ''' <summary>
    ''' Puts a space before each capital and trims the leading one, so "DestinationHostUnreachable"
    ''' becomes "Destination Host Unreachable"; IsAvailable uses it on ping status names.
    ''' </summary>
    Public Function SplitWords(ByVal s As String) As String
        Dim ch As Char
        Dim strRet As String
        For Each ch In s
            If Char.IsUpper(ch) Then strRet &= " "
            strRet &= ch
        Next
        Return Trim(strRet)
    End Function

    ''' <summary>
    ''' Pings with a 2 s timeout, retrying on the IPSec status and on exceptions; on False, pingres
    ''' holds the reason text.
    ''' </summary>
    Public Function IsAvailable(ByVal host As String, ByRef pingres As String) As Boolean
        Dim ping As Net.NetworkInformation.Ping
        Dim reply As Net.NetworkInformation.PingReply
        Dim sendBytes() As Byte
        Dim count As Integer

        ' The payload is the bytes of the text "32" in the default encoding.
        sendBytes = System.Text.Encoding.Default.GetBytes(CStr(32))

        While True
            Try
                ping = New Net.NetworkInformation.Ping
                reply = ping.Send(host.Trim, 2000, sendBytes)
                ' A new Ping is created and disposed on each attempt, so retries never reuse one.
                ping.Dispose()
                If reply.Status = Net.NetworkInformation.IPStatus.Success Then
                    Return True
                Else
                    If CInt(reply.Status) = 11032 Then 'negotiating ipsec
                        ' Up to 10 retries 2 s apart, so this path makes at most 11 sends before
                        ' giving up.
                        If count < 10 Then
                            count += 1
                            Thread.Sleep(2000)
                            Continue While
                        Else
                            pingres = "Negotiating IPSec Timed Out after 10 tries"
                            Return False
                        End If
                    Else
                        pingres = SplitWords(reply.Status.ToString)
                        Return False
                    End If
                End If
            Catch ex As Exception
                'Need to retry 5 times before failing
                If count < 5 Then
                    count += 1
                    Thread.Sleep(1000)
                    Continue While
                Else
                    pingres = "Host not Found: " & ex.Message
                    Return False
                End If
            End Try
            Exit While
        End While
    End Function

End Class
