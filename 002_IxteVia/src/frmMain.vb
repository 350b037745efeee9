' Holds the state of the main window: a tab control whose six page controls carry panels and many
' labels, an install-file location with a browse button, a target grid with a three-column Targets
' table, an import button, progress bar and hide timer, credential inputs with an account option
' set, a masked count box and Back, Next and Cancel buttons. Each control is declared WithEvents,
' so methods in other parts of this partial class can bind to its events through Handles clauses.
' Public fields for the log file, install file, local path, copy flag, last exception, user name
' and password hold state any code holding the form can read or set, and a shared UpdateUI event
' is raised on the class rather than on one instance.
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared as IContainer, the type Windows Forms uses to group components such as timers so
    ''' they are disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' UltraTabControl that holds the six UltraTabPageControl fields below; the shared controls
    ''' page holds controls shown on every tab rather than on one.
    ''' </summary>
    Friend WithEvents TabCon1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnBrowse01 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtInstallFileLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Three-column DataTable declared next to the target grid; its DataColumn fields can be
    ''' referenced by name instead of looked up by index.
    ''' </summary>
    Friend WithEvents Targets As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents btnImport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grdTargetList As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Progress bar paired with tmrHideProg, a Windows Forms timer whose Tick handlers run on the
    ''' UI thread, so they may touch controls directly.
    ''' </summary>
    Friend WithEvents progImport As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents tmrHideProg As System.Windows.Forms.Timer
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel36 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The user name and password editors sit alongside optAccount and grpCredentials; their text
    ''' is plain String data, copied into the UserName and Password fields only by code that assigns
    ''' them.
    ''' </summary>
    Friend WithEvents txtUserName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optAccount As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents grpCredentials As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Masked editor whose input mask limits what can be typed; the mask itself is not set among
    ''' these declarations, so any numeric use must convert its text.
    ''' </summary>
    Friend WithEvents txtHowManyAtOnce As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel48 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel49 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel54 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel55 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel56 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Until assigned, the String fields here are Nothing, CopyInstallFile is False and LastEx is
    ''' Nothing, so readers must handle those defaults.
    ''' </summary>
    Public LogFile As String
    Public InstallFile As String
    Public LocalFilePath As String
    Public CopyInstallFile As Boolean
    Public LastEx As System.Exception
    Public UserName As String
    Public Password As String
    ''' <summary>
    ''' Holds a reference to one label, not a copy; it is Nothing until set.
    ''' </summary>
    Public SelectedLbl As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Shared, so a handler added to UpdateUI serves every instance and stays attached, keeping its
    ''' target reachable, until removed with RemoveHandler.
    ''' </summary>
    Public Shared Event UpdateUI As UpdateUIEventHandler
    ''' <summary>
    ''' Private flag that starts False with each new form and is visible only inside this class.
    ''' </summary>
    Private LogFileIsStarted As Boolean
End Class
