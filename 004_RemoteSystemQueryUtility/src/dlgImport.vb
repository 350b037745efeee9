''' <summary>
''' Lets the user choose a file or an Active Directory container as the import source, stores the
''' choice in the public fields, and returns OK only when the chosen mode has a non-empty selection.
''' </summary>
Public Class dlgImport
    Public FileToImport As String
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so the Length check in btnOK_Click cannot
    ''' throw before a container is chosen.
    ''' </summary>
    Public LDAPPath As String = ""
    Public Username As String = ""
    Public Password As String = ""

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' Index 0 means file import; any other index means Active Directory import.
        If radImportType.CheckedIndex = 0 Then
            'Show the OFD:
            ofd1.ShowDialog()
        Else
            'Show the AD browser window:
            Dim f As New frmADExplorer(ADObjectCategory.Container, -1)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' These values change only when the explorer returns OK; cancelling keeps the
                ' earlier path and credentials.
                LDAPPath = f.CurrentPath
                Username = f.UserName
                Password = f.Password
                txtFileName.Text = LDAPPath
                f.Close()
            End If
        End If
    End Sub

    Private Sub ofd1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofd1.FileOk
        If ofd1.FileName.Length > 0 Then
            txtFileName.Text = ofd1.FileName
            FileToImport = ofd1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Failed checks exit before DialogResult is set, so the dialog stays open; assigning OK closes
    ''' it when it is shown modally.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Check to see what they chose:
        If radImportType.CheckedIndex = 0 Then
            If ofd1.FileName.Length <= 0 Then
                MsgBox("You must select a file before continuing.", MsgBoxStyle.OkOnly, "Select a file to import")
                Exit Sub
            End If
        Else
            If LDAPPath.Length <= 0 Then
                MsgBox("You must select an Active Directory container to import the systems from before continuing.", MsgBoxStyle.OkOnly, "Select AD import path")
                Exit Sub
            End If
        End If
        'Close and return the DialogResult:
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
