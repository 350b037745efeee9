' Lists the files in the current user's application data folder as saved items in a grid and
' deletes the selected ones. Loading adds one SavedItems row per file, holding its name without
' extension and its full path. Delete asks for confirmation, removes each selected row's file,
' then reloads the list from disk.
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms.Cursor
Imports System.IO

Public Class dlgSavedItems

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If grdSavedItems.Selected.Rows.Count >= 1 Then
            If MessageBox.Show("Are you sure you want to permanently delete this item?", "Delete Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                DELETEITEMS()
            End If
        End If
    End Sub
    Private Sub DELETEITEMS()
        Current = Cursors.WaitCursor

        Dim r As UltraGridRow
        For Each r In grdSavedItems.Selected.Rows
            Try
                ' If one file cannot be deleted, the error is shown and the loop continues with
                ' the remaining rows.
                File.Delete(CType(r.Cells("ItemPath").Value, String))
            Catch ex As Exception
                MsgBox("An error occurred while trying to delete " & r.Cells("ItemName").Value & ": " & ex.Message)
            End Try
        Next

        Current = Cursors.Default
        ' Rebuilding from disk keeps rows for files that failed to delete.
        LoadSavedItems()
    End Sub
    Private Sub LoadSavedItems()
        ' Clearing first keeps a reload from duplicating rows.
        dsSavedItems.Tables("SavedItems").Clear()

        Dim dtSaved As DataTable = dsSavedItems.Tables("SavedItems")
        Dim r As DataRow

        Dim strPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData

        If Not Directory.Exists(strPath) Then
            Directory.CreateDirectory(strPath)
            ' A newly created folder holds no files, so the table stays empty.
            Exit Sub
        End If

        Dim fileArray() As String = Directory.GetFiles(strPath)

        Dim intCount As Integer
        For intCount = 0 To fileArray.GetUpperBound(0)
            r = dtSaved.NewRow
            r.Item("ItemName") = Path.GetFileNameWithoutExtension(fileArray(intCount))
            r.Item("ItemPath") = fileArray(intCount)
            dtSaved.Rows.Add(r)
        Next
    End Sub

    Private Sub dlgSavedItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSavedItems()
    End Sub
End Class
