' Starts the program by enabling visual styles and refusing to run if another process with the
' same executable name exists. Otherwise it shows the splash form and then the main form, each
' modally.
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.IO

Module StartUp
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()

        Dim CurrentProcess As String = Process.GetCurrentProcess.MainModule.ModuleName
        Dim NameOfCurrentApplication As String = Path.GetFileNameWithoutExtension(CurrentProcess)

        ' The list includes this process itself, so a count above one means another copy is
        ' already running.
        If (Process.GetProcessesByName(NameOfCurrentApplication).Length > 1) Then
            MsgBox("An instance of this application has been detected." & ControlChars.NewLine & ControlChars.NewLine & "Only once instance of this application is allowed at a time with the trial version.")
        Else
            Dim frmSplash1 As New frmSplash
            frmSplash1.ShowDialog()

            Dim AMain As New frmMain
            AMain.ShowDialog()
        End If
    End Sub
End Module
