Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel64 = New Infragistics.Win.Misc.UltraLabel
        Me.chkSkipStartPage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.txtCopyTo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dsRemoteInstall = New System.Data.DataSet
        Me.Targets = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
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
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.UltraLabel68 = New Infragistics.Win.Misc.UltraLabel
        Me.ddCopyOptions = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkCopyInstall = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblExecutionString = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCMDOptions = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.btnBrowse01 = New Infragistics.Win.Misc.UltraButton
        Me.txtInstallFileLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.gbBottomControls = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnBack = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel80 = New Infragistics.Win.Misc.UltraLabel
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.lblHelp = New Infragistics.Win.Misc.UltraLabel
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
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSave = New Infragistics.Win.Misc.UltraLabel
        Me.lblOptions = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.lblLoad = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.UltraLabel67 = New Infragistics.Win.Misc.UltraLabel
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
        Me.chkReboot = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gbTimeOut = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkKillOnTimeOut = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtTimeOut = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.ddTimeoutType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel63 = New Infragistics.Win.Misc.UltraLabel
        Me.chkUseTimeout = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel61 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel62 = New Infragistics.Win.Misc.UltraLabel
        Me.grpSchedule = New Infragistics.Win.Misc.UltraGroupBox
        Me.StartTime = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.calScheduleDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraLabel59 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.chkSchedule = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel57 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.txtHowManyAtOnce = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.ddShutdownOption = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.pnlReviewInformation = New System.Windows.Forms.Panel
        Me.lblShutdownOption = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel66 = New Infragistics.Win.Misc.UltraLabel
        Me.lblTimeOut = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel65 = New Infragistics.Win.Misc.UltraLabel
        Me.lblScheduledTime = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDeploymentInstances = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel
        Me.btnBeginDeployment = New Infragistics.Win.Misc.UltraButton
        Me.lblTotalTargets = New Infragistics.Win.Misc.UltraLabel
        Me.lblInstallCommand = New Infragistics.Win.Misc.UltraLabel
        Me.lblCopyToTarget = New Infragistics.Win.Misc.UltraLabel
        Me.lblInstallPackage = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel52 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel50 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel55 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel56 = New Infragistics.Win.Misc.UltraLabel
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
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lblDeploymentProgress = New Infragistics.Win.Misc.UltraLabel
        Me.pnlCountDown = New System.Windows.Forms.Panel
        Me.btnCancelDeployment = New Infragistics.Win.Misc.UltraButton
        Me.lblCountDown = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel
        Me.lblScheduledTime2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnStartNow = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel71 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel72 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel73 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.TabCon1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tmrHideProg = New System.Windows.Forms.Timer(Me.components)
        Me.ofdInstallFile = New System.Windows.Forms.OpenFileDialog
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.ntfyScheduledInstall = New UltraNotifyIcon.NotifyIcon(Me.components)
        Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bgw1 = New System.ComponentModel.BackgroundWorker
        Me.tbm1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.sfdLogFile = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.txtCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRemoteInstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Targets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCopyOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCMDOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallFileLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBottomControls.SuspendLayout()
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
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.grdTargetList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        CType(Me.gbTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTimeOut.SuspendLayout()
        CType(Me.ddTimeoutType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSchedule.SuspendLayout()
        CType(Me.StartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calScheduleDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddShutdownOption, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlCountDown.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.TabCon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCon1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.tbm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 41)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(780, 608)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.UltraLabel64)
        Me.Panel3.Controls.Add(Me.chkSkipStartPage)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.UltraLabel10)
        Me.Panel3.Controls.Add(Me.UltraLabel11)
        Me.Panel3.Controls.Add(Me.UltraLabel8)
        Me.Panel3.Controls.Add(Me.UltraLabel9)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 86)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(780, 480)
        Me.Panel3.TabIndex = 2
        '
        'UltraLabel64
        '
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraLabel64.Appearance = Appearance19
        Me.UltraLabel64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel64.Location = New System.Drawing.Point(32, 310)
        Me.UltraLabel64.Name = "UltraLabel64"
        Me.UltraLabel64.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel64.TabIndex = 12
        Me.UltraLabel64.Text = "This trial version is limited to targeting 10 systems at a time."
        '
        'chkSkipStartPage
        '
        Me.chkSkipStartPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance32.FontData.BoldAsString = "False"
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkSkipStartPage.Appearance = Appearance32
        Me.chkSkipStartPage.GlyphStyle = Infragistics.Win.GlyphStyle.[CheckBox]
        Me.chkSkipStartPage.Location = New System.Drawing.Point(16, 454)
        Me.chkSkipStartPage.Name = "chkSkipStartPage"
        Me.chkSkipStartPage.Size = New System.Drawing.Size(240, 20)
        Me.chkSkipStartPage.TabIndex = 11
        Me.chkSkipStartPage.Text = "Skip this start page next time"
        Me.chkSkipStartPage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel5.TabIndex = 4
        '
        'UltraLabel10
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(54, 248)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(584, 32)
        Me.UltraLabel10.TabIndex = 10
        Me.UltraLabel10.Text = "All activities from the distribution process are recorded in a location you speci" & _
            "fy. Any errors recorded should be verbose allowing you to determine the correcti" & _
            "ve action to take."
        '
        'UltraLabel11
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel11.Appearance = Appearance13
        Me.UltraLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(30, 232)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(314, 16)
        Me.UltraLabel11.TabIndex = 9
        Me.UltraLabel11.Text = "How are errors handled during the distribution?"
        '
        'UltraLabel8
        '
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel8.Appearance = Appearance7
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(54, 168)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(584, 48)
        Me.UltraLabel8.TabIndex = 8
        Me.UltraLabel8.Text = "To install software on a remote computer you will need an account that has admini" & _
            "strative privledges. A domain account is preferred but a local account on the ta" & _
            "rget machine can also be specified."
        '
        'UltraLabel9
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(30, 152)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(488, 23)
        Me.UltraLabel9.TabIndex = 7
        Me.UltraLabel9.Text = "What security account should I use to install the software?"
        '
        'UltraLabel7
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(54, 88)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(584, 48)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Before installing software to remote computers you will need an install package th" & _
            "at can run silently with no user interaction."
        '
        'UltraLabel6
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel6.Appearance = Appearance22
        Me.UltraLabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(30, 72)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(274, 23)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "What do I need before I begin?"
        '
        'UltraLabel4
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "This wizard will walk you through deploying software to remote computers."
        '
        'UltraLabel3
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 24)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Welcome!"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(780, 608)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Controls.Add(Me.Panel1)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(780, 608)
        Me.Panel12.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.AutoScroll = True
        Me.Panel14.Controls.Add(Me.txtCopyTo)
        Me.Panel14.Controls.Add(Me.UltraLabel68)
        Me.Panel14.Controls.Add(Me.ddCopyOptions)
        Me.Panel14.Controls.Add(Me.chkCopyInstall)
        Me.Panel14.Controls.Add(Me.lblExecutionString)
        Me.Panel14.Controls.Add(Me.UltraLabel13)
        Me.Panel14.Controls.Add(Me.UltraLabel22)
        Me.Panel14.Controls.Add(Me.UltraLabel23)
        Me.Panel14.Controls.Add(Me.txtCMDOptions)
        Me.Panel14.Controls.Add(Me.UltraLabel24)
        Me.Panel14.Controls.Add(Me.UltraLabel15)
        Me.Panel14.Controls.Add(Me.UltraLabel12)
        Me.Panel14.Controls.Add(Me.btnBrowse01)
        Me.Panel14.Controls.Add(Me.txtInstallFileLocation)
        Me.Panel14.Controls.Add(Me.UltraLabel17)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 64)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(780, 544)
        Me.Panel14.TabIndex = 10
        '
        'txtCopyTo
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.txtCopyTo.Appearance = Appearance17
        Me.txtCopyTo.BackColor = System.Drawing.Color.White
        Me.txtCopyTo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.CopyTo", True))
        Me.txtCopyTo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCopyTo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopyTo.Location = New System.Drawing.Point(131, 195)
        Me.txtCopyTo.Name = "txtCopyTo"
        Me.txtCopyTo.Size = New System.Drawing.Size(384, 24)
        Me.txtCopyTo.TabIndex = 38
        Me.txtCopyTo.Text = "C:\"
        Me.ToolTip1.SetToolTip(Me.txtCopyTo, "Existing path on the target system to copy the installation file to.")
        '
        'dsRemoteInstall
        '
        Me.dsRemoteInstall.DataSetName = "dsRemoteInstall"
        Me.dsRemoteInstall.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsRemoteInstall.Tables.AddRange(New System.Data.DataTable() {Me.Targets, Me.DataTable1})
        '
        'Targets
        '
        Me.Targets.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn5, Me.DataColumn21})
        Me.Targets.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"TargetID"}, False)})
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
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "bgWorkerThread"
        Me.DataColumn21.DataType = GetType(Integer)
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn22, Me.DataColumn23})
        Me.DataTable1.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"InfoID"}, False)})
        Me.DataTable1.TableName = "RemoteInstallInfo"
        '
        'DataColumn4
        '
        Me.DataColumn4.AllowDBNull = False
        Me.DataColumn4.AutoIncrement = True
        Me.DataColumn4.ColumnName = "InfoID"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.ReadOnly = True
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "InstallFilePath"
        Me.DataColumn6.DefaultValue = ""
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "CopyInstall"
        Me.DataColumn7.DataType = GetType(Boolean)
        Me.DataColumn7.DefaultValue = True
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "CMDLineOptions"
        Me.DataColumn8.DefaultValue = ""
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "UseCreds"
        Me.DataColumn9.DataType = GetType(Integer)
        Me.DataColumn9.DefaultValue = 0
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "UserName"
        Me.DataColumn10.DefaultValue = ""
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "AsyncNum"
        Me.DataColumn11.DataType = GetType(Integer)
        Me.DataColumn11.DefaultValue = 1
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "ScheduleDeployment"
        Me.DataColumn12.DataType = GetType(Boolean)
        Me.DataColumn12.DefaultValue = False
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "StartDate"
        Me.DataColumn13.DataType = GetType(Date)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "StartTime"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "UseTimeOut"
        Me.DataColumn15.DataType = GetType(Boolean)
        Me.DataColumn15.DefaultValue = False
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "TimeoutNum"
        Me.DataColumn16.DataType = GetType(Integer)
        Me.DataColumn16.DefaultValue = 10
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "TimeoutNumType"
        Me.DataColumn17.DefaultValue = "Minute(s)"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Terminate"
        Me.DataColumn18.DataType = GetType(Boolean)
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "UseShutdown"
        Me.DataColumn19.DataType = GetType(Boolean)
        Me.DataColumn19.DefaultValue = False
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "ShutdownType"
        Me.DataColumn20.DefaultValue = "Restart"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "CopyOptions"
        Me.DataColumn22.DefaultValue = "Leave existing file & Leave when done"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "CopyTo"
        Me.DataColumn23.DefaultValue = "C:\"
        '
        'UltraLabel68
        '
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel68.Appearance = Appearance18
        Me.UltraLabel68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel68.Location = New System.Drawing.Point(131, 171)
        Me.UltraLabel68.Name = "UltraLabel68"
        Me.UltraLabel68.Size = New System.Drawing.Size(173, 23)
        Me.UltraLabel68.TabIndex = 37
        Me.UltraLabel68.Text = "Copy Installation File to:"
        '
        'ddCopyOptions
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.ddCopyOptions.Appearance = Appearance21
        Me.ddCopyOptions.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.CopyOptions", True))
        Me.ddCopyOptions.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddCopyOptions.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ddCopyOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "Leave existing file & Leave when done"
        ValueListItem2.DataValue = "Leave existing file & Delete when done"
        ValueListItem3.DataValue = "Overwrite existing file & Leave when done"
        ValueListItem4.DataValue = "Overwrite existing file & Delete when done"
        Me.ddCopyOptions.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        Me.ddCopyOptions.Location = New System.Drawing.Point(131, 136)
        Me.ddCopyOptions.Name = "ddCopyOptions"
        Me.ddCopyOptions.Size = New System.Drawing.Size(293, 24)
        Me.ddCopyOptions.SyncWithCurrencyManager = False
        Me.ddCopyOptions.TabIndex = 34
        Me.ddCopyOptions.Text = "Leave existing file & Leave when done"
        '
        'chkCopyInstall
        '
        Appearance35.FontData.BoldAsString = "False"
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkCopyInstall.Appearance = Appearance35
        Me.chkCopyInstall.Checked = True
        Me.chkCopyInstall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyInstall.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "RemoteInstallInfo.CopyInstall", True))
        Me.chkCopyInstall.GlyphStyle = Infragistics.Win.GlyphStyle.[CheckBox]
        Me.chkCopyInstall.Location = New System.Drawing.Point(112, 110)
        Me.chkCopyInstall.Name = "chkCopyInstall"
        Me.chkCopyInstall.Size = New System.Drawing.Size(248, 20)
        Me.chkCopyInstall.TabIndex = 32
        Me.chkCopyInstall.Text = "Copy Install to Target Machine"
        Me.chkCopyInstall.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblExecutionString
        '
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblExecutionString.Appearance = Appearance36
        Me.lblExecutionString.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExecutionString.Location = New System.Drawing.Point(208, 377)
        Me.lblExecutionString.Name = "lblExecutionString"
        Me.lblExecutionString.Size = New System.Drawing.Size(464, 32)
        Me.lblExecutionString.TabIndex = 31
        Me.lblExecutionString.Text = "<no data>"
        '
        'UltraLabel13
        '
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel13.Appearance = Appearance37
        Me.UltraLabel13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(24, 377)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(192, 23)
        Me.UltraLabel13.TabIndex = 30
        Me.UltraLabel13.Text = "Install Execution Command:"
        '
        'UltraLabel22
        '
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel22.Appearance = Appearance38
        Me.UltraLabel22.AutoSize = True
        Me.UltraLabel22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(16, 249)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(192, 20)
        Me.UltraLabel22.TabIndex = 29
        Me.UltraLabel22.Text = "Command Line Options"
        '
        'UltraLabel23
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel23.Appearance = Appearance2
        Me.UltraLabel23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(24, 273)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel23.TabIndex = 28
        Me.UltraLabel23.Text = "Enter any command line switches to run with this installation. Common switches for" & _
            " silent installs may be /S, -S, -q. See install package documentation for details" & _
            "."
        '
        'txtCMDOptions
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.txtCMDOptions.Appearance = Appearance20
        Me.txtCMDOptions.BackColor = System.Drawing.Color.White
        Me.txtCMDOptions.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.CMDLineOptions", True))
        Me.txtCMDOptions.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCMDOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMDOptions.Location = New System.Drawing.Point(112, 313)
        Me.txtCMDOptions.Name = "txtCMDOptions"
        Me.txtCMDOptions.Size = New System.Drawing.Size(312, 24)
        Me.txtCMDOptions.TabIndex = 27
        '
        'UltraLabel24
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel24.Appearance = Appearance16
        Me.UltraLabel24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(24, 313)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel24.TabIndex = 26
        Me.UltraLabel24.Text = "Options:"
        '
        'UltraLabel15
        '
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel15.Appearance = Appearance26
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel15.TabIndex = 21
        Me.UltraLabel15.Text = "Installation File"
        '
        'UltraLabel12
        '
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel12.Appearance = Appearance8
        Me.UltraLabel12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel12.TabIndex = 13
        Me.UltraLabel12.Text = "Choose and installation to be used for this deployment. The installation should b" & _
            "e a single file installation package."
        '
        'btnBrowse01
        '
        Me.btnBrowse01.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBrowse01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse01.Location = New System.Drawing.Point(440, 79)
        Me.btnBrowse01.Name = "btnBrowse01"
        Me.btnBrowse01.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse01.TabIndex = 10
        Me.btnBrowse01.Text = "Browse..."
        '
        'txtInstallFileLocation
        '
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.txtInstallFileLocation.Appearance = Appearance34
        Me.txtInstallFileLocation.BackColor = System.Drawing.Color.White
        Me.txtInstallFileLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.InstallFilePath", True))
        Me.txtInstallFileLocation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtInstallFileLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstallFileLocation.Location = New System.Drawing.Point(112, 80)
        Me.txtInstallFileLocation.Name = "txtInstallFileLocation"
        Me.txtInstallFileLocation.Size = New System.Drawing.Size(312, 24)
        Me.txtInstallFileLocation.TabIndex = 9
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
