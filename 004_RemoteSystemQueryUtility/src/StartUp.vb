Module StartUp
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()

        Dim ProcessName As String = Diagnostics.Process.GetCurrentProcess().MainModule.ModuleName
        Dim AssemblyName As String = System.IO.Path.GetFileNameWithoutExtension(ProcessName)
        If Diagnostics.Process.GetProcessesByName(AssemblyName).Length > 1 Then
            MsgBox("An instance of this application has been detected." & ControlChars.CrLf & ControlChars.CrLf & "Only once instance of this application is allowed at a time with the trial version.")
        Else
            Dim f As New frmSplash
            f.ShowDialog()
            Dim frm As New frmMain
            frm.ShowDialog()
        End If
    End Sub
End Module
