' Holds the form's run state and its controls: two pause and stop flags, a worker thread bound to
' StartPing, a help-file path, and WithEvents fields for the tabs, panels, labels, buttons, grids,
' editors, progress bars, data tables and export objects. Construction runs the field initializers
' first and then InitializeComponent, which builds the controls. Dispose releases the components
' container before handing off to the base form. The thread is only created here and is not
' started, so starting it and setting the flags are left to the form's other members.
Imports System.DirectoryServices
Imports System.Data
Imports System.IO
Imports Infragistics.Win

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both flags start False, so a newly built form begins neither paused nor stopped.
    ''' </summary>
    Dim IsPaused As Boolean = False
    Dim IsStopped As Boolean = False
    ''' <summary>
    ''' The Thread object is built during field initialization, which runs after MyBase.New but
    ''' before InitializeComponent. It exists before any control does, and it is not started. A .NET
    ''' Thread can be started only once, so running StartPing a second time needs a new Thread
    ''' object assigned here.
    ''' </summary>
    Private PingThread As Threading.Thread = New Threading.Thread(AddressOf StartPing)
    Public ThisItem As String = ""


    ''' <summary>
    ''' Environment.CurrentDirectory is read once, when the form is constructed. The path follows
    ''' the process working directory rather than the executable's folder. If the program is
    ''' launched from another working directory, the path points into that directory, and a later
    ''' change of directory does not update it.
    ''' </summary>
    Private HelpFile As String = IO.Path.Combine(Environment.CurrentDirectory, "SA Help.chm")
    ''' <summary>
    ''' This starts as Nothing, so any code that reads it must allow for a label not yet being
    ''' assigned.
    ''' </summary>
    Public SelectedLbl As Infragistics.Win.Misc.UltraLabel


#Region " Windows Form Designer generated code "



    ''' <summary>
    ''' Visual Basic runs the field initializers, including the thread and help-path fields, between
    ''' MyBase.New and the rest of this body. Any setup that touches controls must come after
    ''' InitializeComponent, because the control fields are Nothing until it returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A disposing value of True means the call came from Dispose rather than from the
        ' finalizer, and only then are managed components released. The check on components guards
        ' against the case where the designer created no container.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's window handle and child controls are
        ' released even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls automatically.
    ''' Assigning a new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents TabCon1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents btnImport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents progImport As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This grid and grdDeployProgress are separate UltraGrid instances on different tab pages, so
    ''' any data shown in one is not reflected in the other.
    ''' </summary>
    Friend WithEvents grdTargetList As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents pnlReviewInformation As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel58 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel53 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnBeginDeployment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblTotalTargets As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel52 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel54 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel55 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlDeployProgress As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents grdDeployProgress As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel60 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlDeploymentProgActions As System.Windows.Forms.Panel
    Friend WithEvents btnStopDeployment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPauseResume As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel45 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents progDeploy As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents lblDeploymentProgress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel48 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel49 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkSkipStartPage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These two masked editors constrain what the user can type, but the text still has to be
    ''' converted to numbers wherever it is read.
    ''' </summary>
    Friend WithEvents txtTimeOut As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents txtPacketSize As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The DataTable and DataColumn fields are data objects, not visual controls. Declaring them
    ''' WithEvents lets the form handle DataTable events such as RowChanged and ColumnChanged, and
    ''' they live as long as the form does.
    ''' </summary>
    Friend WithEvents Targets As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents lblPacketSize As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTimeOut As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The Excel exporter and the save-file dialog are both form fields, so each one is created
    ''' once and reused for every export rather than rebuilt each time.
    ''' </summary>
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents gbBottomControls As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel80 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHelp As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These two columns are declared after the others, but the order of the fields does not decide
    ''' column order. Column order depends on the order in which columns are added to their table.
    ''' </summary>
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn

#End Region



End Class
