' Holds the main form's shared run-state fields, its constructor and its Dispose override, which
' releases the components container before the base form cleans up.
Imports System.IO
Imports System
Imports System.Threading
Imports System.ComponentModel
Imports System.Collections
Imports System.Timers
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public AllowedInstances As Integer = 1
    Public Instances As Integer = 0
    Public IsPaused As Boolean = False
    Public IsStopped As Boolean = False
    Public CurrentRowIndex As Integer = -1
    Public arThreads As ArrayList = New ArrayList
    Public AlreadyStartedOnce As Boolean = False
    Public LastRow As Integer = 0
    Public ThisItem As String = ""
    Public IsLoaded As Boolean = False
    Public arInstances As New ArrayList
    Public arIDs As New ArrayList

    ''' <summary>
    ''' Built once against the process's current directory when the form is created, so the help
    ''' file is found only if that directory holds it.
    ''' </summary>
    Public HelpFile As String = System.IO.Path.Combine(Environment.CurrentDirectory, "RSI Help.chm")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents dsRemoteInstall As System.Data.DataSet
End Class
