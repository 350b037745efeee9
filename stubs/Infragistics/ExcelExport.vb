' Stand-in for the Infragistics WinForms controls, written from this project's callers.
' Namespace Infragistics.Win.UltraWinGrid.ExcelExport: writes a grid to an Excel 97-2003 (.xls)
' workbook; the file format is NPOI's (HSSF).

Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Writes one sheet: a row of header captions of the grid's visible columns in VisiblePosition
        ''' order, then one row per row the column filters do not hide. Numbers and Booleans keep their
        ''' type; other values are written as text, empty cells stay empty.
        ''' </summary>
        Public Sub Export(grid As UltraGrid, fileName As String)
            Dim columns As List(Of UltraGridColumn) = grid.VisibleColumns()
            Dim book As New HSSFWorkbook()
            Dim sheet As ISheet = book.CreateSheet("Sheet1")
            Dim header As IRow = sheet.CreateRow(0)
            For i As Integer = 0 To columns.Count - 1
                Dim caption As String = columns(i).Header.Caption
                header.CreateCell(i).SetCellValue(If(String.IsNullOrEmpty(caption), columns(i).Key, caption))
            Next
            Dim n As Integer = 1
            For Each r As UltraGridRow In grid.Rows
                If r.IsFilteredOut Then Continue For
                Dim xr As IRow = sheet.CreateRow(n)
                n += 1
                For i As Integer = 0 To columns.Count - 1
                    Dim v As Object = r.Cells(columns(i).Key).Value
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    Dim cell As ICell = xr.CreateCell(i)
                    If TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                           TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                        cell.SetCellValue(Convert.ToDouble(v))
                    Else
                        cell.SetCellValue(v.ToString())
                    End If
                Next
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

End Namespace
