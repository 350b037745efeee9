Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand45 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn200 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn201 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35Next As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook7 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10Next As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.pnlFileSystem = New System.Windows.Forms.Panel
        Me.grdFileItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsRemoteInstall = New System.Data.DataSet
        Me.Targets = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.QueryInfo = New System.Data.DataTable
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.QuerySelections = New System.Data.DataTable
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.lblSelectAll = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDeSelectAll = New Infragistics.Win.Misc.UltraLabel
        Me.pnlFile = New System.Windows.Forms.Panel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.chkFileSystem = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.pnlRegistry = New System.Windows.Forms.Panel
        Me.ddValueType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblRegString = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.txtKeyPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.ddRegistryHive = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel57 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.chkRegistry = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.pnlServices = New System.Windows.Forms.Panel
        Me.UltraLabel76 = New Infragistics.Win.Misc.UltraLabel
        Me.grdServiceItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ddServiceQueryType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel75 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel59 = New Infragistics.Win.Misc.UltraLabel
        Me.txtServiceInfo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel64 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel69 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.UltraLabel68 = New Infragistics.Win.Misc.UltraLabel
        Me.chkServices = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.pnlComputer = New System.Windows.Forms.Panel
        Me.UltraLabel61 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel62 = New Infragistics.Win.Misc.UltraLabel
        Me.grdComputerItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel63 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.chkComputer = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel74 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.pnlOS = New System.Windows.Forms.Panel
        Me.UltraLabel77 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel78 = New Infragistics.Win.Misc.UltraLabel
        Me.grdOSItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel79 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.chkOS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel81 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.pnlNetwork = New System.Windows.Forms.Panel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.grdNetworkItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel67 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.chkNetwork = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel70 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.pnlPrinters = New System.Windows.Forms.Panel
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.UltraLabel88 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel87 = New Infragistics.Win.Misc.UltraLabel
        Me.grdPrinterItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel86 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlPrinterName = New System.Windows.Forms.Panel
        Me.UltraLabel83 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPrinterName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.UltraLabel82 = New Infragistics.Win.Misc.UltraLabel
        Me.ddPrinterQueryType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.chkPrinters = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel85 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.pnlReadTextFile = New System.Windows.Forms.Panel
        Me.chkMatchCase = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ddReturnLineType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel89 = New Infragistics.Win.Misc.UltraLabel
        Me.txtTextToFind = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel84 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFileToRead = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel66 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.UltraLabel65 = New Infragistics.Win.Misc.UltraLabel
        Me.chkReadTextFile = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel56 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel50 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel
        Me.chkSkipStartPage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlOptions = New System.Windows.Forms.Panel
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.pnlSave = New System.Windows.Forms.Panel
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.ddSave = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.pnlLoad = New System.Windows.Forms.Panel
        Me.btnLoad = New Infragistics.Win.Misc.UltraButton
        Me.ddLoad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.pnlLogFile = New System.Windows.Forms.Panel
        Me.txtLogFileLoc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel90 = New Infragistics.Win.Misc.UltraLabel
        Me.btnLogFileBrowse = New Infragistics.Win.Misc.UltraButton
        Me.pnlToolBar = New System.Windows.Forms.Panel
        Me.UltraLabel73 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSave = New Infragistics.Win.Misc.UltraLabel
        Me.lblOptions = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel71 = New Infragistics.Win.Misc.UltraLabel
        Me.lblLoad = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.gbBottomControls = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel80 = New Infragistics.Win.Misc.UltraLabel
        Me.lblHelp = New Infragistics.Win.Misc.UltraLabel
        Me.btnBack = New Infragistics.Win.Misc.UltraButton
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.UltraLabel72 = New Infragistics.Win.Misc.UltraLabel
        Me.btnImport = New Infragistics.Win.Misc.UltraButton
        Me.progImport = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.grdTargetList = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.optAccount = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.grpCredentials = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtUserName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.UltraLabel91 = New Infragistics.Win.Misc.UltraLabel
        Me.txtTimeout = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraLabel92 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel93 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel94 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.txtHowManyAtOnce = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.pnlReviewInformation = New System.Windows.Forms.Panel
        Me.lblThreadTimeout = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel95 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDeploymentInstances = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel
        Me.btnBeginDeployment = New Infragistics.Win.Misc.UltraButton
        Me.lblTotalTargets = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel52 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel55 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlDeployProgress = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.grdDeployProgress = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.lblViewLog = New Infragistics.Win.Misc.UltraLabel
        Me.progOverall = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel60 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlDeploymentProgActions = New System.Windows.Forms.Panel
        Me.btnStopDeployment = New Infragistics.Win.Misc.UltraButton
        Me.btnPauseResume = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.progDeploy = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.btnViewResults = New Infragistics.Win.Misc.UltraButton
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lblDeploymentProgress = New Infragistics.Win.Misc.UltraLabel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.dsQuerySelections = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.TabCon1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.tmrHideProg = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
        Me.ofdInstallFile = New System.Windows.Forms.OpenFileDialog
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.dsResults = New System.Data.DataSet
        Me.DataTable2 = New System.Data.DataTable
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tbm1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.sfdLogFile = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrQueue = New System.Windows.Forms.Timer(Me.components)
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.pnlFileSystem.SuspendLayout()
        CType(Me.grdFileItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRemoteInstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Targets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuerySelections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFile.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.pnlRegistry.SuspendLayout()
        CType(Me.ddValueType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKeyPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddRegistryHive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.pnlServices.SuspendLayout()
        CType(Me.grdServiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddServiceQueryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.pnlComputer.SuspendLayout()
        CType(Me.grdComputerItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.pnlOS.SuspendLayout()
        CType(Me.grdOSItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.pnlNetwork.SuspendLayout()
        CType(Me.grdNetworkItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel45.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.pnlPrinters.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.grdPrinterItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPrinterName.SuspendLayout()
        CType(Me.txtPrinterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        CType(Me.ddPrinterQueryType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.pnlReadTextFile.SuspendLayout()
        CType(Me.ddReturnLineType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextToFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileToRead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel44.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.Panel46.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.pnlSave.SuspendLayout()
        CType(Me.ddSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLoad.SuspendLayout()
        CType(Me.ddLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogFile.SuspendLayout()
        CType(Me.txtLogFileLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolBar.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBottomControls.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.grdTargetList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.optAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCredentials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCredentials.SuspendLayout()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlReviewInformation.SuspendLayout()
        Me.pnlDeployProgress.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.grdDeployProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.pnlDeploymentProgActions.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.dsQuerySelections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCon1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.dsResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel26)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(824, 436)
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.pnlFileSystem)
        Me.Panel26.Controls.Add(Me.pnlFile)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(0, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(824, 436)
        Me.Panel26.TabIndex = 0
        '
        'pnlFileSystem
        '
        Me.pnlFileSystem.Controls.Add(Me.grdFileItems)
        Me.pnlFileSystem.Controls.Add(Me.lblSelectAll)
        Me.pnlFileSystem.Controls.Add(Me.UltraLabel19)
        Me.pnlFileSystem.Controls.Add(Me.txtFileName)
        Me.pnlFileSystem.Controls.Add(Me.UltraLabel10)
        Me.pnlFileSystem.Controls.Add(Me.lblDeSelectAll)
        Me.pnlFileSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFileSystem.Enabled = False
        Me.pnlFileSystem.Location = New System.Drawing.Point(0, 80)
        Me.pnlFileSystem.Name = "pnlFileSystem"
        Me.pnlFileSystem.Size = New System.Drawing.Size(824, 356)
        Me.pnlFileSystem.TabIndex = 45
        '
        'grdFileItems
        '
        Me.grdFileItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdFileItems.DataMember = "QuerySelections"
        Me.grdFileItems.DataSource = Me.dsRemoteInstall
        Appearance66.BackColor = System.Drawing.Color.White
        Appearance66.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdFileItems.DisplayLayout.Appearance = Appearance66
        Me.grdFileItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn188.Header.VisiblePosition = 0
        UltraGridColumn188.MaxWidth = 20
        UltraGridColumn188.MinWidth = 20
        UltraGridColumn188.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn188.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn188.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn188.Width = 20
        UltraGridColumn189.Header.Caption = "Item"
        UltraGridColumn189.Header.VisiblePosition = 1
        UltraGridColumn189.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn189.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn189.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn189.Width = 490
        UltraGridColumn200.Header.VisiblePosition = 2
        UltraGridColumn200.Hidden = True
        UltraGridColumn200.Width = 155
        UltraGridColumn201.Header.VisiblePosition = 3
        UltraGridColumn201.Hidden = True
        UltraGridColumn201.Width = 203
        UltraGridBand45.Columns.AddRange(New Object() {UltraGridColumn188, UltraGridColumn189, UltraGridColumn200, UltraGridColumn201})
        UltraGridBand45.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand45.ScrollTipField = "ItemName"
        UltraGridBand45.UseRowLayout = True
        Me.grdFileItems.DisplayLayout.BandsSerializer.Add(UltraGridBand45)
        Me.grdFileItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdFileItems.DisplayLayout.MaxColScrollRegions = 1
        Me.grdFileItems.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.Color.White
        Me.grdFileItems.DisplayLayout.Override.AddRowAppearance = Appearance19
        Me.grdFileItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdFileItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdFileItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdFileItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Appearance34.BorderColor = System.Drawing.Color.White
        Me.grdFileItems.DisplayLayout.Override.CellAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.White
        Me.grdFileItems.DisplayLayout.Override.RowAppearance = Appearance35
        Me.grdFileItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdFileItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance35Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdFileItems.DisplayLayout.Override.SelectedRowAppearance = Appearance35Next
        Me.grdFileItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdFileItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdFileItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook7.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.grdFileItems.DisplayLayout.ScrollBarLook = ScrollBarLook7
        Me.grdFileItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdFileItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdFileItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdFileItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFileItems.Location = New System.Drawing.Point(128, 38)
        Me.grdFileItems.Name = "grdFileItems"
        Me.grdFileItems.Size = New System.Drawing.Size(392, 295)
        Me.grdFileItems.TabIndex = 40
        Me.grdFileItems.Tag = "0"
        Me.grdFileItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dsRemoteInstall
        '
        Me.dsRemoteInstall.DataSetName = "dsRemoteInstall"
        Me.dsRemoteInstall.EnforceConstraints = False
        Me.dsRemoteInstall.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsRemoteInstall.Tables.AddRange(New System.Data.DataTable() {Me.Targets, Me.QueryInfo, Me.QuerySelections})
        '
        'Targets
        '
        Me.Targets.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn5})
        Me.Targets.TableName = "Targets"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.AutoIncrement = True
        Me.DataColumn1.ColumnName = "TargetID"
        Me.DataColumn1.DataType = GetType(Integer)
        Me.DataColumn1.ReadOnly = True
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "TargetName"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "TargetAction"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "TargetStatus"
        '
        'QueryInfo
        '
        Me.QueryInfo.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn34, Me.DataColumn36, Me.DataColumn35, Me.DataColumn37, Me.DataColumn38})
        Me.QueryInfo.TableName = "QueryInfo"
        '
        'DataColumn4
        '
        Me.DataColumn4.AllowDBNull = False
        Me.DataColumn4.AutoIncrement = True
        Me.DataColumn4.ColumnName = "InfoID"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.ReadOnly = True
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "File"
        Me.DataColumn9.DataType = GetType(Boolean)
        Me.DataColumn9.DefaultValue = False
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "FileToQuery"
        Me.DataColumn10.DefaultValue = ""
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Registry"
        Me.DataColumn11.DataType = GetType(Boolean)
        Me.DataColumn11.DefaultValue = False
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "RegHive"
        Me.DataColumn12.DefaultValue = "LocalMachine"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "RegPath"
        Me.DataColumn13.DefaultValue = ""
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "RegKey"
        Me.DataColumn14.DefaultValue = ""
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Service"
        Me.DataColumn15.DataType = GetType(Boolean)
        Me.DataColumn15.DefaultValue = False
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "ServiceQueryType"
        Me.DataColumn16.DataType = GetType(Integer)
        Me.DataColumn16.DefaultValue = 0
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "ServiceText"
        Me.DataColumn17.DefaultValue = ""
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Computer"
        Me.DataColumn18.DataType = GetType(Boolean)
        Me.DataColumn18.DefaultValue = False
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "OS"
        Me.DataColumn19.DataType = GetType(Boolean)
        Me.DataColumn19.DefaultValue = False
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Network"
        Me.DataColumn20.DataType = GetType(Boolean)
        Me.DataColumn20.DefaultValue = False
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Printer"
        Me.DataColumn21.DataType = GetType(Boolean)
        Me.DataColumn21.DefaultValue = False
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "PrinterQueryType"
        Me.DataColumn22.DataType = GetType(Integer)
        Me.DataColumn22.DefaultValue = 0
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "PrinterText"
        Me.DataColumn23.DefaultValue = ""
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "Other"
        Me.DataColumn24.DataType = GetType(Boolean)
        Me.DataColumn24.DefaultValue = False
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "ReadTextFile"
        Me.DataColumn25.DataType = GetType(Boolean)
        Me.DataColumn25.DefaultValue = False
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "FileToQueryPath"
        Me.DataColumn26.DefaultValue = ""
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "TextToFind"
        Me.DataColumn27.DefaultValue = ""
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "FindType"
        Me.DataColumn28.DefaultValue = "Containing"
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "MatchCase"
        Me.DataColumn29.DataType = GetType(Boolean)
        Me.DataColumn29.DefaultValue = False
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "UserName"
        Me.DataColumn34.DefaultValue = ""
        '
        'DataColumn36
        '
        Me.DataColumn36.AllowDBNull = False
        Me.DataColumn36.ColumnName = "AsyncQueryNum"
        Me.DataColumn36.DataType = GetType(Integer)
        Me.DataColumn36.DefaultValue = 1
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "CredType"
        Me.DataColumn35.DataType = GetType(Integer)
        Me.DataColumn35.DefaultValue = 0
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "RegKind"
        Me.DataColumn37.DataType = GetType(Integer)
        Me.DataColumn37.DefaultValue = 1
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "TimeoutNum"
        Me.DataColumn38.DataType = GetType(Integer)
        Me.DataColumn38.DefaultValue = 1
        '
        'QuerySelections
        '
        Me.QuerySelections.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33})
        Me.QuerySelections.TableName = "QuerySelections"
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "Collect"
        Me.DataColumn30.DataType = GetType(Boolean)
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "ItemName"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "ItemPropertyName"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "Win32Object"
        '
        'lblSelectAll
        '
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance8.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.lblSelectAll.Appearance = Appearance8
        Me.lblSelectAll.AutoSize = True
        Me.lblSelectAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance9.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance9.FontData.UnderlineAsString = "True"
        Me.lblSelectAll.HotTrackAppearance = Appearance9
        Me.lblSelectAll.Location = New System.Drawing.Point(530, 45)
        Me.lblSelectAll.Name = "lblSelectAll"
        Me.lblSelectAll.Size = New System.Drawing.Size(77, 17)
        Me.lblSelectAll.TabIndex = 41
        Me.lblSelectAll.Text = "Select All"
        Me.lblSelectAll.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel19
        '
        Me.UltraLabel19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(24, 38)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel19.TabIndex = 39
        Me.UltraLabel19.Text = "Query for:"
        '
        'txtFileName
        '
        Me.txtFileName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.FileToQuery", True))
        Me.txtFileName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFileName.Location = New System.Drawing.Point(128, 8)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(512, 24)
        Me.txtFileName.TabIndex = 37
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(24, 8)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel10.TabIndex = 36
        Me.UltraLabel10.Text = "File to Query:"
        '
        'lblDeSelectAll
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance10.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.lblDeSelectAll.Appearance = Appearance10
        Me.lblDeSelectAll.AutoSize = True
        Me.lblDeSelectAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10Next.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10Next.FontData.UnderlineAsString = "True"
        Me.lblDeSelectAll.HotTrackAppearance = Appearance10Next
        Me.lblDeSelectAll.Location = New System.Drawing.Point(530, 69)
        Me.lblDeSelectAll.Name = "lblDeSelectAll"
        Me.lblDeSelectAll.Size = New System.Drawing.Size(96, 17)
        Me.lblDeSelectAll.TabIndex = 42
        Me.lblDeSelectAll.Text = "De-select All"
        Me.lblDeSelectAll.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'pnlFile
        '
        Me.pnlFile.Controls.Add(Me.UltraLabel12)
        Me.pnlFile.Controls.Add(Me.chkFileSystem)
        Me.pnlFile.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFile.Location = New System.Drawing.Point(0, 0)
        Me.pnlFile.Name = "pnlFile"
        Me.pnlFile.Size = New System.Drawing.Size(824, 80)
        Me.pnlFile.TabIndex = 44
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(610, 32)
        Me.UltraLabel12.TabIndex = 34
        Me.UltraLabel12.Text = "Locate a file or folder on target computers. Specify the path to the file on the " & _
            "Target system for a faster query. To Search for a file enter only the file name."
        '
        'chkFileSystem
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.chkFileSystem.Appearance = Appearance7
        Me.chkFileSystem.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.File", True))
        Me.chkFileSystem.GlyphStyle = Infragistics.Win.GlyphStyle.StandardBorderOfficeXP
        Me.chkFileSystem.Location = New System.Drawing.Point(8, 16)
        Me.chkFileSystem.Name = "chkFileSystem"
        Me.chkFileSystem.Size = New System.Drawing.Size(696, 20)
        Me.chkFileSystem.TabIndex = 43
        Me.chkFileSystem.Text = "File System"
        Me.chkFileSystem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel27)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(824, 436)
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.pnlRegistry)
        Me.Panel27.Controls.Add(Me.Panel33)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(0, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(824, 436)
        Me.Panel27.TabIndex = 1
        '
        'pnlRegistry
        '
        Me.pnlRegistry.Controls.Add(Me.ddValueType)
        Me.pnlRegistry.Controls.Add(Me.UltraLabel2)
        Me.pnlRegistry.Controls.Add(Me.lblRegString)
        Me.pnlRegistry.Controls.Add(Me.UltraLabel46)
        Me.pnlRegistry.Controls.Add(Me.UltraLabel22)
        Me.pnlRegistry.Controls.Add(Me.txtKeyPath)
        Me.pnlRegistry.Controls.Add(Me.UltraLabel23)
        Me.pnlRegistry.Controls.Add(Me.ddRegistryHive)
        Me.pnlRegistry.Controls.Add(Me.txtValue)
        Me.pnlRegistry.Controls.Add(Me.UltraLabel57)
        Me.pnlRegistry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRegistry.Enabled = False
        Me.pnlRegistry.Location = New System.Drawing.Point(0, 120)
        Me.pnlRegistry.Name = "pnlRegistry"
        Me.pnlRegistry.Size = New System.Drawing.Size(824, 316)
        Me.pnlRegistry.TabIndex = 47
        '
        'ddValueType
        '
        Me.ddValueType.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "QueryInfo.RegKind", True))
        Me.ddValueType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddValueType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem25.DataValue = 1
        ValueListItem25.DisplayText = "String (REG_SZ)"
        ValueListItem26.DataValue = 3
        ValueListItem26.DisplayText = "Binary (REG_BINARY)"
        ValueListItem27.DataValue = 4
        ValueListItem27.DisplayText = "DWORD (REG_DWORD)"
        ValueListItem28.DataValue = 7
        ValueListItem28.DisplayText = "Multi-String (REG_MULTI_SZ)"
        ValueListItem29.DataValue = 2
        ValueListItem29.DisplayText = "Expandable String (REG_EXPAND_SZ)"
        Me.ddValueType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29})
        Me.ddValueType.Location = New System.Drawing.Point(128, 97)
        Me.ddValueType.Name = "ddValueType"
        Me.ddValueType.Size = New System.Drawing.Size(277, 24)
        Me.ddValueType.SyncWithCurrencyManager = False
        Me.ddValueType.TabIndex = 48
        Me.ddValueType.Text = "String (REG_SZ)"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(24, 97)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel2.TabIndex = 47
        Me.UltraLabel2.Text = "Value Type:"
        '
        'lblRegString
        '
        Me.lblRegString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblRegString.Appearance = Appearance14
        Me.lblRegString.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegString.Location = New System.Drawing.Point(128, 139)
        Me.lblRegString.Name = "lblRegString"
        Me.lblRegString.Size = New System.Drawing.Size(690, 23)
        Me.lblRegString.TabIndex = 46
        Me.lblRegString.Text = "<no data>"
        '
        'UltraLabel46
        '
        Me.UltraLabel46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel46.Location = New System.Drawing.Point(24, 139)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(104, 23)
        Me.UltraLabel46.TabIndex = 45
        Me.UltraLabel46.Text = "Registry Key:"
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub

End Class
