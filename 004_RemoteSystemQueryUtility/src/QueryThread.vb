Imports System.ComponentModel

''' <summary>
''' Setting isComplete on a copy leaves the stored instance unchanged.
''' </summary>
Public Structure QueryThread
    Public rq As RemoteQuery
    Public bgw As BackgroundWorker
    Public row As System.Data.DataRow
    Public dr As System.Data.DataRow
    Public startTime As Date
    Public isComplete As Boolean
End Structure
