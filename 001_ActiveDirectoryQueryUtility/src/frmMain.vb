' Declares the state and designer-created controls of a Windows Forms window built from
' Infragistics tree, tab, grid, toolbar and editor controls, with a DirectoryEntry field and LDAP
' path, user name and password fields for reaching Active Directory. The constructor must run
' InitializeComponent before any control field is touched, because every WithEvents field stays
' Nothing until then. Public fields hold the current path, child list and result limits. Other
' code can read or set these fields directly. Dispose releases the designer component container
' before handing off to the base form.
Imports System.DirectoryServices
Imports System.ComponentModel
Imports System.IO
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Environment.CurrentDirectory is read once, when the form instance is created. The help path
    ''' therefore follows the process working directory at that moment, not the folder holding the
    ''' executable, and it does not change if the working directory moves later.
    ''' </summary>
    Dim HelpFile As String = Path.Combine(Environment.CurrentDirectory, "AD Help.chm")
    Dim entry As DirectoryEntry               'represents an object in Active Directory
    ''' <summary>
    ''' Holds a node of the Infragistics tree type. It is Nothing until code assigns it, so readers
    ''' must test for Nothing first.
    ''' </summary>
    Dim CurrentNode As UltraTreeNode
    ''' <summary>
    ''' Starts False on every new form instance.
    ''' </summary>
    Dim IsPaused As Boolean = False

    ''' <summary>
    ''' Defaults to the Other member of ADObjectCategory. It is public, so code outside this form
    ''' can change the limit between operations.
    ''' </summary>
    Public _LimitResultsTo As ADObjectCategory = ADObjectCategory.Other
    ''' <summary>
    ''' Starts at -1 rather than 0. As a public Integer field, callers can overwrite it at any time
    ''' without any range check.
    ''' </summary>
    Public _LimitChildrenTo As Integer = -1

    ''' <summary>
    ''' Unlike the credential strings below, this starts as Nothing, not an empty string. Code that
    ''' reads it before assignment must allow for Nothing.
    ''' </summary>
    Public CurrentPath As String
    ''' <summary>
    ''' The ArrayList is created with the form and is never replaced here. Its items are typed as
    ''' Object, so each reader must cast them back to whatever type was added.
    ''' </summary>
    Public CurrentChildren As New ArrayList

    ''' <summary>
    ''' The user name, password and LDAP path each start as an empty string, never Nothing. A
    ''' length-zero test is enough to tell whether they have been filled in.
    ''' </summary>
    Public UserName As String = ""
    Public Password As String = ""
    Public LDAPPath As String = ""

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates and wires every control declared below. Moving code that uses a
    ''' control ahead of this call would raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called directly. It is False when the finalizer
        ' runs, and only in the True case may other managed objects be touched.
        If disposing Then
            ' The designer creates the container only when some component needs one, so it can be
            ' Nothing here.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base Form still releases its window handle
        ' and child controls on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause on this class attach its handler when InitializeComponent
    ''' assigns the field. Assigning a new control to one of these fields moves those handlers to
    ''' the new instance.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddFind As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddLookIn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' A second tab control, separate from UltraTabControl1, with its own set of page controls
    ''' declared around it.
    ''' </summary>
    Friend WithEvents tabCon2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The save and open file dialogs (sfd1 here, ofd1 below) are kept as fields, so one instance
    ''' of each is reused for the life of the form.
    ''' </summary>
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolMan1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents imgObjects As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Dock areas for the toolbars manager, one per form edge. A second set named with the frmMain
    ''' prefix is declared further down.
    ''' </summary>
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents treeAD As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' A masked-edit control, so what the user can type is limited by the mask the designer sets on
    ''' it.
    ''' </summary>
    Friend WithEvents txtNumResults As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents ddObjectLimit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents lblShowHideOptions As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents tabConSearches As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents btnSearch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ddComputerRoles As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtComputerName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtUserName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtOUName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGroupName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPrinterName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtAllItems As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ddAdvFind As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWhereProperty As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSelectProp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddModifier As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' The DataSet and the table and two columns that follow are designer components, not controls.
    ''' They are created in InitializeComponent together with the controls.
    ''' </summary>
    Friend WithEvents dsValues As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents ValueID As System.Data.DataColumn
    Friend WithEvents Value As System.Data.DataColumn
    Friend WithEvents btnImport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ddValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' An Infragistics grid control, declared on its own. Any data binding it has is set up when
    ''' the designer code runs.
    ''' </summary>
    Friend WithEvents grdValues As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClearValues As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowse As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' A group box that can hold other controls; it is declared alongside the panels and labels of
    ''' the form.
    ''' </summary>
    Friend WithEvents gbBottomControls As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lblHelp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddUserStatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddProps As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ddComputerStatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' The second set of toolbar dock areas, named with the frmMain prefix rather than Form1. Both
    ''' sets are declared as fields of the same form.
    ''' </summary>
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' A single ToolTip component can supply tips for many controls. Each tip text is attached to a
    ''' control through this one instance rather than set on the control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
#End Region


End Class
