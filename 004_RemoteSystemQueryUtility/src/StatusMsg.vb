Option Explicit On
Option Strict On

''' <summary>
''' A copy still refers to the same data row.
''' </summary>
Public Structure StatusMsg
    Public row As System.Data.DataRow
    Public Action As Integer
    Public Status As String
End Structure
