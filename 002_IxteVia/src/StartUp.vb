Imports Microsoft.Win32

Module StartUp
    <STAThread()> _
    Public Sub Main()

        Application.EnableVisualStyles()

        ' Check that the current process name is a one of a kind. If another
        ' instance is running throw a warning message and quit the application
        Dim ProcessName As String = Diagnostics.Process.GetCurrentProcess().MainModule.ModuleName
        Dim AssemblyName As String = System.IO.Path.GetFileNameWithoutExtension(ProcessName)
        ' The list includes this process, so a count above one means another copy is running.
        ' Matching is by executable name only.
        If Diagnostics.Process.GetProcessesByName(AssemblyName).Length > 1 Then
            MsgBox("An instance of this application has been detected." & ControlChars.CrLf & ControlChars.CrLf & "Only once instance of this application is allowed at a time with the trial version.")
            Exit Sub

        Else
            'Startup codes as normal
            Dim f As frmSplash = New frmSplash
            ' Modal, so the main window opens only after the splash closes.
            f.ShowDialog()
            Dim frm As frmMain = New frmMain
            frm.ShowDialog()
        End If

    End Sub
End Module
