Imports System.ComponentModel

''' <summary>
''' One started query: StartQuery's list, the RemoteQuery and Timer1_Tick share this instance.
''' </summary>
Public Class QueryThread
    Public rq As RemoteQuery
    Public bgw As BackgroundWorker
    Public row As System.Data.DataRow
    Public dr As System.Data.DataRow
    Public startTime As Date
    Public isComplete As Boolean
End Class
