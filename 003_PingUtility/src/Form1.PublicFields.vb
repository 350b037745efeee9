' Adds a public progress bar and DataSet to the form, both WithEvents so Handles clauses can bind
' their events.
Option Strict Off
Option Explicit On 
Imports System.Security.Cryptography
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents progOverall As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Public WithEvents dsPing As System.Data.DataSet
End Class
