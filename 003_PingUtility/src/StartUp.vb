Module StartUp
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Dim f As New Form1
        f.ShowDialog()
    End Sub
End Module
