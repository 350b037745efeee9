Imports System.ComponentModel

Public Class frmQueryResults

    Public ds As DataSet
    Public CanClose As Boolean

    Private Sub frmQueryResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'hook up the grid to the datatable
            grdResults.DataSource = ds
            ' ds must be set before Load and hold a table named "Results"; otherwise the error is
            ' shown and the grid stays empty.
            grdResults.DataMember = "Results"
            grdResults.DataBind()

        Catch ex As Exception
            MsgBox("An error occurred while attempting to connect to the dataset and display information: " & ex.Message)
        End Try
    End Sub

    Private Sub grdResults_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdResults.InitializeLayout
        Try
            'hide the first column
            e.Layout.Bands(0).Columns(0).Hidden = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraLabel45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel45.Click
        Try
            'set the filename to include the date for when the query was run
            sfdExcel.FileName = "Query Results " & Now().ToShortDateString.Replace("/", "-") & ".xls"

            'ask the user where to save the report
            If sfdExcel.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso sfdExcel.FileName.Length > 0 Then

                'export the results to Excel
                Me.UltraGridExcelExporter1.Export(grdResults, sfdExcel.FileName)

            End If
        Catch ex As Exception
            MsgBox("An error occurred while trying to export: " & ex.Message)
        End Try
    End Sub

    Private Sub frmQueryResults_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'don't allow the form to close unless it's instructed to
        If CanClose = False Then
            ' Cancelling and hiding keeps the grid and its data alive so the form can be shown
            ' again; it only really closes after CanClose is set True.
            e.Cancel = True

            'but hide it
            Me.Hide()
        End If
    End Sub
End Class
