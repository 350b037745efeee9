Imports System.DirectoryServices
Imports System.Threading
Imports System.Management
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the state of the partial main form. It holds two Infragistics tab controls whose
    ''' pages carry panels, labels, editors and buttons, along with three UltraGrid controls, an
    ''' open dialog and a save dialog, and three UI timers. It also holds a DataTable named Targets
    ''' with its columns, an UltraDataSource and an Excel exporter, plus public fields for file
    ''' paths, credentials, the last exception and a selected label. No statements execute here;
    ''' each field belongs to the whole partial class, which compiles as one type, so every member
    ''' of that class reads and writes these same fields. The components container is Nothing until
    ''' assigned; disposing it disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, any Handles clause on them follows whatever
    ''' object the field holds: assigning a different control moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents TabCon1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on an UltraTabSharedControlsPage belong to the tab control as a whole rather
    ''' than to one page, so they can appear on more than one tab.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' Each UltraTabPageControl is the client area of one tab, and controls parented to it are
    ''' shown only while that tab is selected.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkSkipStartPage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These buttons do nothing until a Handles clause or AddHandler ties their Click events to
    ''' code; because the fields are WithEvents, Handles clauses stay attached to whichever button
    ''' the field holds.
    ''' </summary>
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents btnImport As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Like every control here, this progress bar belongs to the UI thread. Code running on a
    ''' thread started through System.Threading must marshal updates with Invoke or BeginInvoke
    ''' instead of setting Value directly.
    ''' </summary>
    Friend WithEvents progImport As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Grids here are Infragistics UltraGrid controls, so their row and cell events come from that
    ''' library's grid model, not from the standard DataGridView.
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
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Reading this editor gives text shaped by its input mask, not a number, so a numeric count
    ''' has to be parsed from that text before use.
    ''' </summary>
    Friend WithEvents txtHowManyAtOnce As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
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
    Friend WithEvents lblDeploymentInstances As Infragistics.Win.Misc.UltraLabel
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
    Friend WithEvents lblViewLog As Infragistics.Win.Misc.UltraLabel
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
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    ''' <summary>
    ''' No item is checked until one is chosen or set, and in that case CheckedIndex is -1.
    ''' </summary>
    Friend WithEvents optAccount As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Disabling or hiding this group box also disables or hides the user name and password editors
    ''' inside it, whatever their own Enabled settings are.
    ''' </summary>
    Friend WithEvents grpCredentials As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Any password masking only changes how the characters are drawn, and the Text property still
    ''' returns the typed characters as an ordinary string.
    ''' </summary>
    Friend WithEvents txtPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtUserName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel36 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. On Cancel, FileName
    ''' keeps whatever value it held before the call.
    ''' </summary>
    Friend WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' These are System.Windows.Forms timers, so Tick is raised on the UI thread through the
    ''' message loop. Their handlers can touch controls directly, but no tick fires while that
    ''' thread is blocked, and a long handler delays every other timer.
    ''' </summary>
    Friend WithEvents tmrHideProg As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each timer raises Tick only while Enabled is True, and Interval is in milliseconds. Stopping
    ''' a timer inside its own Tick handler prevents further ticks.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tmrWait As System.Windows.Forms.Timer
    ''' <summary>
    ''' The dialog is reusable across calls, so FileName and InitialDirectory can carry over from an
    ''' earlier ShowDialog unless they are reset.
    ''' </summary>
    Friend WithEvents ofdInstallFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' DataTable is not synchronized for writes, and each row change raises its events on the
    ''' thread that made it. A table shown in a grid should therefore be changed only on the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents Targets As System.Data.DataTable
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable at a time; adding it to a second table throws
    ''' ArgumentException.
    ''' </summary>
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    ''' <summary>
    ''' The exporter works from an UltraGrid's layout and rows, not from a DataTable directly. What
    ''' it writes is therefore tied to how the grid is set up when the export runs.
    ''' </summary>
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    ''' <summary>
    ''' This second tab control has its own shared controls page and its own set of pages, separate
    ''' from TabCon1, so selecting a tab in one does not change the other.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraDataSource keeps its own bands and rows. Data shown through it is not held in the
    ''' System.Data tables declared nearby unless copied across.
    ''' </summary>
    Friend WithEvents dsQuerySelections As Infragistics.Win.UltraWinDataSource.UltraDataSource
    ''' <summary>
    ''' Like the other grids, this one shows only the bands and columns of whatever DataSource is
    ''' assigned to it, and until a source is assigned it shows no rows.
    ''' </summary>
    Friend WithEvents grdFileItems As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' An UltraLabel raises Click like other controls, so either of these labels can act as a link.
    ''' The text it shows does not by itself select or clear any rows.
    ''' </summary>
    Friend WithEvents lblSelectAll As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDeSelectAll As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKeyPath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel47 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel57 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' SelectedItem and Value are Nothing until an item is chosen, so code reading this combo must
    ''' handle that case before converting the value.
    ''' </summary>
    Friend WithEvents ddRegistryHive As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Like ddRegistryHive, this combo has no selection until an item is chosen or set, and then
    ''' SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents ddServiceQueryType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel59 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtServiceInfo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel64 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel68 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel61 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel62 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel63 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel74 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel69 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel75 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel76 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel77 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel78 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel79 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel81 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents ddPrinterQueryType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel82 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel83 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel85 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Public fields with no property wrapper: anything that can reach the form can write them,
    ''' nothing validates the values, and access from several threads is not synchronized. Strings
    ''' start as Nothing, not as an empty string.
    ''' </summary>
    Public LogFile As String
    ''' <summary>
    ''' InstallFile, LocalFilePath and LogFile are plain strings and are not checked against the
    ''' file system when assigned. A path stored here can name a file that no longer exists by the
    ''' time it is used.
    ''' </summary>
    Public InstallFile As String
    Public LocalFilePath As String
    ''' <summary>
    ''' A Boolean field starts as False, so no copying is requested until code sets it.
    ''' </summary>
    Public CopyInstallFile As Boolean
    ''' <summary>
    ''' Nothing until an exception is stored, so test for Nothing before reading Message or
    ''' StackTrace.
    ''' </summary>
    Public LastEx As System.Exception
    ''' <summary>
    ''' These strings are separate from the text in txtUserName and txtPassword. Editing one does
    ''' not update the other unless code copies the value across.
    ''' </summary>
    Public UserName As String
    Public Password As String
    ''' <summary>
    ''' Nothing until a results form is created and assigned. A form that has been closed is
    ''' disposed and cannot be shown again through this same reference.
    ''' </summary>
    Private frmQ As frmQueryResults
    ''' <summary>
    ''' Nothing until a label is assigned, so members must not be read through it before then.
    ''' </summary>
    Public SelectedLbl As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Unlike the public fields, this flag is private, so only members of frmMain can change it. It
    ''' starts as False.
    ''' </summary>
    Private LogFileIsStarted As Boolean
End Class
