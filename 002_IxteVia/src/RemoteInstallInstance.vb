' Tracks one remote install run with its timing, worker, thread and table row.
Imports System.Threading
Public Structure RemoteInstallInstance
 
    Public ri As IxteVia.RemoteInstall
    Public starttime As DateTime
    Public bg As System.ComponentModel.BackgroundWorker
    Public row As DataRow
    Public thr As Thread
    Public IsComplete As Boolean
End Structure
