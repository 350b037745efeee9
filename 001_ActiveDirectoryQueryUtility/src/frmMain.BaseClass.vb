Imports System.IO.StringReader
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.DirectoryServices
Imports System.Data.OleDb
Imports Active_Directory_Query_Utility.modMain
Imports System.Threading.Thread
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmMain

#Region " Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form

#End Region


End Class
