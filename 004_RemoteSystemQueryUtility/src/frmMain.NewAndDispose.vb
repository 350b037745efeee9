' Holds form-wide state (instance counters, pause and stop flags, an untyped list and a queue)
' alongside a constructor that builds the controls and a Dispose override that frees designer
' components.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '##################################################
    'Global Variables
    '##################################################
    Dim AllowedInstances As Integer = 1
    Private Instances As Integer = 0
    Private IsPaused As Boolean = False
    Private IsStopped As Boolean = False
    Private CurrentRowIndex As Integer = -1
    Private arThreads As New ArrayList
    Dim AlreadyStartedOnce As Boolean = False
    Public RestartingQuery As Boolean = True
    Dim LastRow As Integer = 0
    Dim ThisItem As String = ""
    Dim IsLoaded As Boolean = False
    Dim MyQueue As New Queue
    ''' <summary>
    ''' Resolved once, from the process working directory, so the path depends on where the program
    ''' was started.
    ''' </summary>
    Dim HelpFile As String = IO.Path.Combine(Environment.CurrentDirectory, "RSQ Help.chm")
    Dim IsEmptyingQueue As Boolean = False

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When called from a finalizer (disposing False), managed designer components are left
        ' untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents progOverall As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

End Class
