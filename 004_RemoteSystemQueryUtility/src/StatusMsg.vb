Option Explicit On
Option Strict On

''' <summary>
''' A copy still refers to the same grid row.
''' </summary>
Public Structure StatusMsg
    Public row As Infragistics.Win.UltraWinGrid.UltraGridRow
    Public Action As String
    Public Status As String
End Structure
