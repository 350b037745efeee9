' Adds one public DataSet field to the main form's partial class, where its other partial files
' can reach it.
Imports System.IO.Ports
Imports System.Management
Imports System.Threading
Imports Microsoft.Win32
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' WithEvents lets any part of frmMain handle this DataSet's events with Handles clauses; it
    ''' holds Nothing until assigned.
    ''' </summary>
    Public WithEvents dsRemoteInstall As System.Data.DataSet
End Class
