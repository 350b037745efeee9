Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetHostName")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetIP")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SpinEditorButton1 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SpinEditorButton2 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetHostName")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetIP")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Progress", 0)
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.chkSkipStartPage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.gbBottomControls = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel80 = New Infragistics.Win.Misc.UltraLabel
        Me.btnBack = New Infragistics.Win.Misc.UltraButton
        Me.lblHelp = New Infragistics.Win.Misc.UltraLabel
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.btnImport = New Infragistics.Win.Misc.UltraButton
        Me.progImport = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.grdTargetList = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsPing = New System.Data.DataSet
        Me.Targets = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn4 = New System.Data.DataColumn
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPacketSize = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.txtTimeOut = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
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
        Me.lblPacketSize = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.lblTimeOut = New Infragistics.Win.Misc.UltraLabel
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
        Me.progOverall = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel60 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlDeploymentProgActions = New System.Windows.Forms.Panel
        Me.btnStopDeployment = New Infragistics.Win.Misc.UltraButton
        Me.btnPauseResume = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.progDeploy = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lblDeploymentProgress = New Infragistics.Win.Misc.UltraLabel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.TabCon1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBottomControls.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.grdTargetList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Targets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        CType(Me.TabCon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCon1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 41)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(734, 492)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.UltraLabel8)
        Me.Panel3.Controls.Add(Me.UltraLabel9)
        Me.Panel3.Controls.Add(Me.chkSkipStartPage)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.UltraLabel10)
        Me.Panel3.Controls.Add(Me.UltraLabel11)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 86)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(734, 364)
        Me.Panel3.TabIndex = 2
        '
        'UltraLabel8
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel8.Appearance = Appearance1
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(54, 232)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(584, 56)
        Me.UltraLabel8.TabIndex = 14
        Me.UltraLabel8.Text = resources.GetString("UltraLabel8.Text")
        '
        'UltraLabel9
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel9.Appearance = Appearance12
        Me.UltraLabel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(30, 216)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(314, 16)
        Me.UltraLabel9.TabIndex = 13
        Me.UltraLabel9.Text = "How can I troubleshoot unavailable systems?"
        '
        'chkSkipStartPage
        '
        Me.chkSkipStartPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance23.FontData.BoldAsString = "False"
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkSkipStartPage.Appearance = Appearance23
        Me.chkSkipStartPage.GlyphStyle = Infragistics.Win.GlyphStyle.Box
        Me.chkSkipStartPage.Location = New System.Drawing.Point(16, 338)
        Me.chkSkipStartPage.Name = "chkSkipStartPage"
        Me.chkSkipStartPage.Size = New System.Drawing.Size(240, 20)
        Me.chkSkipStartPage.TabIndex = 12
        Me.chkSkipStartPage.Text = "Skip this start page next time"
        Me.chkSkipStartPage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel5.Appearance = Appearance34
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel5.TabIndex = 4
        '
        'UltraLabel10
        '
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel10.Appearance = Appearance45
        Me.UltraLabel10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(54, 160)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(584, 32)
        Me.UltraLabel10.TabIndex = 10
        Me.UltraLabel10.Text = "Online systems will return the number of milliseconds they took to respond. Unavai" & _
            "lable systems will will either be Host not Found, Offline, or Request Timed Out."
        '
        'UltraLabel11
        '
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel11.Appearance = Appearance55
        Me.UltraLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(30, 144)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(314, 16)
        Me.UltraLabel11.TabIndex = 9
        Me.UltraLabel11.Text = "What results will this utility return?"
        '
        'UltraLabel7
        '
        Appearance64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel7.Appearance = Appearance64
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(54, 88)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(584, 48)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Before pinging the remote computers you will need to be sure you have connectivit" & _
            "y to them. Make sure you can ping a few of them by both their name and IP addres" & _
            "s."
        '
        'UltraLabel6
        '
        Appearance65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel6.Appearance = Appearance65
        Me.UltraLabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(30, 72)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(274, 23)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "What do I need before I begin?"
        '
        'UltraLabel4
        '
        Appearance66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel4.Appearance = Appearance66
        Me.UltraLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "This wizard will walk you through pinging a list of computers to determine if they" & _
            " are online."
        '
        'UltraLabel3
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 24)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Welcome!"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Controls.Add(Me.gbBottomControls)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel18.Location = New System.Drawing.Point(0, 450)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(734, 42)
        Me.Panel18.TabIndex = 10
        '
        'gbBottomControls
        '
        Me.gbBottomControls.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.gbBottomControls.Controls.Add(Me.btnCancel)
        Me.gbBottomControls.Controls.Add(Me.UltraLabel80)
        Me.gbBottomControls.Controls.Add(Me.btnBack)
        Me.gbBottomControls.Controls.Add(Me.lblHelp)
        Me.gbBottomControls.Controls.Add(Me.btnNext)
        Me.gbBottomControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBottomControls.Location = New System.Drawing.Point(0, 0)
        Me.gbBottomControls.Name = "gbBottomControls"
        Me.gbBottomControls.Size = New System.Drawing.Size(734, 42)
        Me.gbBottomControls.TabIndex = 6
        Me.gbBottomControls.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XPThemed
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance = Appearance3
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(643, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'UltraLabel80
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.Silver
        Me.UltraLabel80.Appearance = Appearance4
        Me.UltraLabel80.AutoSize = True
        Me.UltraLabel80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.FontData.UnderlineAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel80.HotTrackAppearance = Appearance5
        Me.UltraLabel80.Location = New System.Drawing.Point(54, 11)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel80.TabIndex = 7
        Me.UltraLabel80.Text = "|"
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Appearance = Appearance6
        Me.btnBack.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBack.Enabled = False
        Me.btnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(459, 11)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "< Back"
        '
        'lblHelp
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblHelp.Appearance = Appearance7
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance8.FontData.UnderlineAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblHelp.HotTrackAppearance = Appearance8
        Me.lblHelp.Location = New System.Drawing.Point(16, 11)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(32, 17)
        Me.lblHelp.TabIndex = 6
        Me.lblHelp.Text = "Help"
        Me.lblHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Appearance = Appearance9
        Me.btnNext.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(547, 11)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next >"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.Panel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(734, 86)
        Me.UltraGroupBox1.TabIndex = 9
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XPThemed
        '
        'UltraLabel1
        '
        Appearance10.BackColor = System.Drawing.Color.DarkBlue
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 84)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(732, 1)
        Me.UltraLabel1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.UltraPictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(732, 85)
        Me.Panel2.TabIndex = 5
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.AutoSize = True
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(316, 68)
        Me.UltraPictureBox1.TabIndex = 5
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(734, 492)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(734, 492)
        Me.Panel5.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.Panel23)
        Me.Panel7.Controls.Add(Me.Panel25)
        Me.Panel7.Controls.Add(Me.Panel24)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.Panel7.Size = New System.Drawing.Size(734, 428)
        Me.Panel7.TabIndex = 11
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.btnImport)
        Me.Panel23.Controls.Add(Me.progImport)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(360, 80)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(374, 332)
        Me.Panel23.TabIndex = 26
        '
        'btnImport
        '
        Me.btnImport.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnImport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Location = New System.Drawing.Point(0, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 22
        Me.btnImport.Text = "Import..."
        '
        'progImport
        '
        Me.progImport.Location = New System.Drawing.Point(0, 40)
        Me.progImport.Name = "progImport"
        Me.progImport.Size = New System.Drawing.Size(184, 23)
        Me.progImport.TabIndex = 1
        Me.progImport.Text = "[Formatted]"
        Me.progImport.Visible = False
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.grdTargetList)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel25.Location = New System.Drawing.Point(0, 80)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Padding = New System.Windows.Forms.Padding(16, 0, 24, 0)
        Me.Panel25.Size = New System.Drawing.Size(360, 332)
        Me.Panel25.TabIndex = 28
        '
        'grdTargetList
        '
        Me.grdTargetList.DataMember = "Targets"
        Me.grdTargetList.DataSource = Me.dsPing
        Me.grdTargetList.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Appearance = Appearance11
        Me.grdTargetList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn.Header.VisiblePosition = 0
        UltraGridColumn.Hidden = True
        UltraGridColumn1.Header.Caption = "Target List:"
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Width = 299
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 72
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 72
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 94
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 90
        UltraGridBand.Columns.AddRange(New Object() {UltraGridColumn, UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.grdTargetList.DisplayLayout.BandsSerializer.Add(UltraGridBand)
        Me.grdTargetList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdTargetList.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTargetList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.Color.White
        Me.grdTargetList.DisplayLayout.Override.AddRowAppearance = Appearance13
        Me.grdTargetList.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.grdTargetList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.grdTargetList.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Me.grdTargetList.DisplayLayout.Override.CellPadding = 3
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance15.TextHAlignAsString = "Left"
        Me.grdTargetList.DisplayLayout.Override.HeaderAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(213, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.grdTargetList.DisplayLayout.Override.HotTrackRowSelectorAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.LightGray
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.TextVAlignAsString = "Middle"
        Me.grdTargetList.DisplayLayout.Override.RowAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.grdTargetList.DisplayLayout.Override.RowSelectorAppearance = Appearance18
        Me.grdTargetList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance19.BorderColor = System.Drawing.Color.Black
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.grdTargetList.DisplayLayout.Override.SelectedRowAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.grdTargetList.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook2.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.grdTargetList.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.grdTargetList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTargetList.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdTargetList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTargetList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTargetList.Location = New System.Drawing.Point(16, 0)
        Me.grdTargetList.Name = "grdTargetList"
        Me.grdTargetList.Size = New System.Drawing.Size(320, 332)
        Me.grdTargetList.TabIndex = 25
        '
        'dsPing
        '
        Me.dsPing.DataSetName = "dsPing"
        Me.dsPing.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsPing.Tables.AddRange(New System.Data.DataTable() {Me.Targets, Me.DataTable1})
        '
        'Targets
        '
        Me.Targets.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7})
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
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "TargetHostName"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "TargetIP"
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4})
        Me.DataTable1.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"SettingsID"}, False)})
        Me.DataTable1.TableName = "Settings"
        '
        'DataColumn4
        '
        Me.DataColumn4.AllowDBNull = False
        Me.DataColumn4.AutoIncrement = True
        Me.DataColumn4.ColumnName = "SettingsID"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.ReadOnly = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.UltraLabel31)
        Me.Panel24.Controls.Add(Me.UltraLabel32)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(734, 80)
        Me.Panel24.TabIndex = 27
        '
        'UltraLabel31
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel31.Appearance = Appearance21
        Me.UltraLabel31.AutoSize = True
        Me.UltraLabel31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(148, 20)
        Me.UltraLabel31.TabIndex = 23
        Me.UltraLabel31.Text = "Target Computers"
        '
        'UltraLabel32
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel32.Appearance = Appearance22
        Me.UltraLabel32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel32.TabIndex = 22
        Me.UltraLabel32.Text = "Import a list of computers from a text file and\or add names manually. You can use" & _
            " either the computer name or IP address."
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UltraLabel16)
        Me.Panel6.Controls.Add(Me.UltraLabel21)
        Me.Panel6.Controls.Add(Me.UltraLabel25)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(734, 64)
        Me.Panel6.TabIndex = 7
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel16.Appearance = Appearance24
        Me.UltraLabel16.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel16.TabIndex = 4
        '
        'UltraLabel21
        '
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel21.Appearance = Appearance25
        Me.UltraLabel21.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel21.TabIndex = 2
        Me.UltraLabel21.Text = "Target Computers"
        '
        'UltraLabel25
        '
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel25.Appearance = Appearance26
        Me.UltraLabel25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel25.TabIndex = 3
        Me.UltraLabel25.Text = "Select or create a target list of computers for this ping operation."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(734, 492)
        '
        'Panel11
        '
        Me.Panel11.AutoScroll = True
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.Panel16)
        Me.Panel11.Controls.Add(Me.Panel10)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(734, 492)
        Me.Panel11.TabIndex = 7
        '
        'Panel16
        '
        Me.Panel16.AutoScroll = True
        Me.Panel16.Controls.Add(Me.UltraLabel15)
        Me.Panel16.Controls.Add(Me.UltraLabel13)
        Me.Panel16.Controls.Add(Me.txtPacketSize)
        Me.Panel16.Controls.Add(Me.txtTimeOut)
        Me.Panel16.Controls.Add(Me.UltraLabel12)
        Me.Panel16.Controls.Add(Me.UltraLabel40)
        Me.Panel16.Controls.Add(Me.UltraLabel42)
        Me.Panel16.Controls.Add(Me.UltraLabel43)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 64)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(734, 428)
        Me.Panel16.TabIndex = 11
        '
        'UltraLabel15
        '
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel15.Appearance = Appearance27
        Me.UltraLabel15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(232, 137)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(238, 23)
        Me.UltraLabel15.TabIndex = 38
        Me.UltraLabel15.Text = "Bytes"
        '
        'UltraLabel13
        '
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel13.Appearance = Appearance28
        Me.UltraLabel13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(232, 106)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(238, 23)
        Me.UltraLabel13.TabIndex = 37
        Me.UltraLabel13.Text = "ms (1 second = 1000 ms)"
        '
        'txtPacketSize
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.FontData.BoldAsString = "False"
        Me.txtPacketSize.Appearance = Appearance29
        SpinEditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPacketSize.ButtonsRight.Add(SpinEditorButton1)
        Me.txtPacketSize.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtPacketSize.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.txtPacketSize.InputMask = "nnn"
        Me.txtPacketSize.Location = New System.Drawing.Point(160, 136)
        Me.txtPacketSize.MaxValue = 128
        Me.txtPacketSize.MinValue = 32
        Me.txtPacketSize.Name = "txtPacketSize"
        Me.txtPacketSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPacketSize.ReadOnly = True
        Me.txtPacketSize.Size = New System.Drawing.Size(64, 22)
        Me.txtPacketSize.TabIndex = 36
        Me.txtPacketSize.Text = "32"
        '
        'txtTimeOut
        '
        Appearance30.FontData.BoldAsString = "False"
        Me.txtTimeOut.Appearance = Appearance30
        SpinEditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtTimeOut.ButtonsRight.Add(SpinEditorButton2)
        Me.txtTimeOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtTimeOut.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.txtTimeOut.InputMask = "nnnnn"
        Me.txtTimeOut.Location = New System.Drawing.Point(160, 104)
        Me.txtTimeOut.MaxValue = 10000
        Me.txtTimeOut.MinValue = 100
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTimeOut.Size = New System.Drawing.Size(64, 22)
        Me.txtTimeOut.TabIndex = 35
        Me.txtTimeOut.Text = "2000"
        '
        'UltraLabel12
        '
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel12.Appearance = Appearance31
        Me.UltraLabel12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(24, 136)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel12.TabIndex = 34
        Me.UltraLabel12.Text = "Data Packet Size:"
        '
        'UltraLabel40
        '
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel40.Appearance = Appearance32
        Me.UltraLabel40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(24, 104)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(72, 23)
        Me.UltraLabel40.TabIndex = 33
        Me.UltraLabel40.Text = "Time Out:"
        '
        'UltraLabel42
        '
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel42.Appearance = Appearance33
        Me.UltraLabel42.AutoSize = True
        Me.UltraLabel42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(229, 20)
        Me.UltraLabel42.TabIndex = 29
        Me.UltraLabel42.Text = "Time Out && Data Packet Size"
        '
        'UltraLabel43
        '
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel43.Appearance = Appearance35
        Me.UltraLabel43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(610, 48)
        Me.UltraLabel43.TabIndex = 28
        Me.UltraLabel43.Text = resources.GetString("UltraLabel43.Text")
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.UltraLabel35)
        Me.Panel10.Controls.Add(Me.UltraLabel38)
        Me.Panel10.Controls.Add(Me.UltraLabel39)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(734, 64)
        Me.Panel10.TabIndex = 9
        '
        'UltraLabel35
        '
        Me.UltraLabel35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel35.Appearance = Appearance36
        Me.UltraLabel35.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel35.TabIndex = 4
        '
        'UltraLabel38
        '
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel38.Appearance = Appearance37
        Me.UltraLabel38.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel38.TabIndex = 2
        Me.UltraLabel38.Text = "Ping Options"
        '
        'UltraLabel39
        '
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel39.Appearance = Appearance38
        Me.UltraLabel39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel39.TabIndex = 3
        Me.UltraLabel39.Text = "Configure how availability checks will be performed."
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(734, 492)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.pnlReviewInformation)
        Me.Panel13.Controls.Add(Me.pnlDeployProgress)
        Me.Panel13.Controls.Add(Me.Panel17)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(734, 492)
        Me.Panel13.TabIndex = 7
        '
        'pnlReviewInformation
        '
        Me.pnlReviewInformation.AutoScroll = True
        Me.pnlReviewInformation.Controls.Add(Me.lblPacketSize)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel58)
        Me.pnlReviewInformation.Controls.Add(Me.lblTimeOut)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel53)
        Me.pnlReviewInformation.Controls.Add(Me.btnBeginDeployment)
        Me.pnlReviewInformation.Controls.Add(Me.lblTotalTargets)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel52)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel54)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel55)
        Me.pnlReviewInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReviewInformation.Location = New System.Drawing.Point(0, 64)
        Me.pnlReviewInformation.Name = "pnlReviewInformation"
        Me.pnlReviewInformation.Size = New System.Drawing.Size(734, 428)
        Me.pnlReviewInformation.TabIndex = 12
        '
        'lblPacketSize
        '
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblPacketSize.Appearance = Appearance39
        Me.lblPacketSize.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPacketSize.Location = New System.Drawing.Point(192, 120)
        Me.lblPacketSize.Name = "lblPacketSize"
        Me.lblPacketSize.Size = New System.Drawing.Size(496, 23)
        Me.lblPacketSize.TabIndex = 33
        '
        'UltraLabel58
        '
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel58.Appearance = Appearance40
        Me.UltraLabel58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(24, 120)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel58.TabIndex = 32
        Me.UltraLabel58.Text = "Data Packet Size:"
        '
        'lblTimeOut
        '
        Appearance41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblTimeOut.Appearance = Appearance41
        Me.lblTimeOut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeOut.Location = New System.Drawing.Point(192, 92)
        Me.lblTimeOut.Name = "lblTimeOut"
        Me.lblTimeOut.Size = New System.Drawing.Size(496, 23)
        Me.lblTimeOut.TabIndex = 31
        '
        'UltraLabel53
        '
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel53.Appearance = Appearance42
        Me.UltraLabel53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(24, 92)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel53.TabIndex = 30
        Me.UltraLabel53.Text = "Time Out:"
        '
        'btnBeginDeployment
        '
        Me.btnBeginDeployment.AutoSize = True
        Me.btnBeginDeployment.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBeginDeployment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginDeployment.Location = New System.Drawing.Point(24, 256)
        Me.btnBeginDeployment.Name = "btnBeginDeployment"
        Me.btnBeginDeployment.Size = New System.Drawing.Size(97, 27)
        Me.btnBeginDeployment.TabIndex = 29
        Me.btnBeginDeployment.Text = "Begin Pinging"
        '
        'lblTotalTargets
        '
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblTotalTargets.Appearance = Appearance43
        Me.lblTotalTargets.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTargets.Location = New System.Drawing.Point(192, 64)
        Me.lblTotalTargets.Name = "lblTotalTargets"
        Me.lblTotalTargets.Size = New System.Drawing.Size(496, 23)
        Me.lblTotalTargets.TabIndex = 28
        '
        'UltraLabel52
        '
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel52.Appearance = Appearance44
        Me.UltraLabel52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel52.Location = New System.Drawing.Point(24, 64)
        Me.UltraLabel52.Name = "UltraLabel52"
        Me.UltraLabel52.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel52.TabIndex = 24
        Me.UltraLabel52.Text = "Total Target Computers:"
        '
        'UltraLabel54
        '
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel54.Appearance = Appearance46
        Me.UltraLabel54.AutoSize = True
        Me.UltraLabel54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(147, 20)
        Me.UltraLabel54.TabIndex = 21
        Me.UltraLabel54.Text = "Utility Information"
        '
        'UltraLabel55
        '
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel55.Appearance = Appearance47
        Me.UltraLabel55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel55.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel55.Name = "UltraLabel55"
        Me.UltraLabel55.Size = New System.Drawing.Size(610, 16)
        Me.UltraLabel55.TabIndex = 13
        Me.UltraLabel55.Text = "Review this information before begining the ping."
        '
        'pnlDeployProgress
        '
        Me.pnlDeployProgress.AutoScroll = True
        Me.pnlDeployProgress.Controls.Add(Me.Panel20)
        Me.pnlDeployProgress.Controls.Add(Me.Panel22)
        Me.pnlDeployProgress.Controls.Add(Me.Panel21)
        Me.pnlDeployProgress.Location = New System.Drawing.Point(48, 88)
        Me.pnlDeployProgress.Name = "pnlDeployProgress"
        Me.pnlDeployProgress.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.pnlDeployProgress.Size = New System.Drawing.Size(716, 152)
        Me.pnlDeployProgress.TabIndex = 13
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.grdDeployProgress)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 40)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(12, 0, 24, 0)
        Me.Panel20.Size = New System.Drawing.Size(468, 96)
        Me.Panel20.TabIndex = 34
        '
        'grdDeployProgress
        '
        Me.grdDeployProgress.DataMember = "Targets"
        Me.grdDeployProgress.DataSource = Me.dsPing
        Me.grdDeployProgress.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Appearance = Appearance48
        Me.grdDeployProgress.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.Caption = "Target Name"
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.MinWidth = 180
        UltraGridColumn7.Width = 180
        UltraGridColumn8.Header.Caption = "Action"
        UltraGridColumn8.Header.VisiblePosition = 4
        UltraGridColumn8.Width = 22
        UltraGridColumn9.Header.Caption = "Status"
        UltraGridColumn9.Header.VisiblePosition = 5
        UltraGridColumn9.Width = 61
        UltraGridColumn11.Header.Caption = "DNS Host Name"
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridColumn11.Width = 69
        UltraGridColumn12.Header.Caption = "IP Address"
        UltraGridColumn12.Header.VisiblePosition = 3
        UltraGridColumn12.Width = 81
        Appearance63.TextHAlignAsString = "Center"
        UltraGridColumn10.CellAppearance = Appearance63
        UltraGridColumn10.DataType = GetType(Integer)
        UltraGridColumn10.DefaultCellValue = 0
        UltraGridColumn10.Header.VisiblePosition = 6
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.Width = 93
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn11, UltraGridColumn12, UltraGridColumn10})
        Me.grdDeployProgress.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdDeployProgress.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdDeployProgress.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.Color.White
        Me.grdDeployProgress.DisplayLayout.Override.AddRowAppearance = Appearance49
        Me.grdDeployProgress.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdDeployProgress.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdDeployProgress.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.grdDeployProgress.DisplayLayout.Override.CardAreaAppearance = Appearance50
        Me.grdDeployProgress.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdDeployProgress.DisplayLayout.Override.CellPadding = 3
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance51.TextHAlignAsString = "Left"
        Me.grdDeployProgress.DisplayLayout.Override.HeaderAppearance = Appearance51
        Appearance52.BorderColor = System.Drawing.Color.LightGray
        Appearance52.FontData.BoldAsString = "False"
        Appearance52.TextVAlignAsString = "Middle"
        Me.grdDeployProgress.DisplayLayout.Override.RowAppearance = Appearance52
        Me.grdDeployProgress.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance53.BorderColor = System.Drawing.Color.Black
        Appearance53.ForeColor = System.Drawing.Color.Black
        Me.grdDeployProgress.DisplayLayout.Override.SelectedRowAppearance = Appearance53
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance54.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance54.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Override.TemplateAddRowAppearance = Appearance54
        Me.grdDeployProgress.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.grdDeployProgress.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grdDeployProgress.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdDeployProgress.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdDeployProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDeployProgress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDeployProgress.Location = New System.Drawing.Point(12, 0)
        Me.grdDeployProgress.Name = "grdDeployProgress"
        Me.grdDeployProgress.Size = New System.Drawing.Size(432, 96)
        Me.grdDeployProgress.TabIndex = 26
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.progOverall)
        Me.Panel22.Controls.Add(Me.UltraLabel60)
        Me.Panel22.Controls.Add(Me.pnlDeploymentProgActions)
        Me.Panel22.Controls.Add(Me.UltraLabel45)
        Me.Panel22.Controls.Add(Me.progDeploy)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel22.Location = New System.Drawing.Point(468, 40)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(248, 96)
        Me.Panel22.TabIndex = 36
        '
        'progOverall
        '
        Me.progOverall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progOverall.Location = New System.Drawing.Point(0, 24)
        Me.progOverall.Name = "progOverall"
        Me.progOverall.Size = New System.Drawing.Size(216, 23)
        Me.progOverall.TabIndex = 33
        Me.progOverall.Text = "[Formatted]"
        '
        'UltraLabel60
        '
        Me.UltraLabel60.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel60.Appearance = Appearance56
        Me.UltraLabel60.AutoSize = True
        Me.UltraLabel60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel60.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel60.Name = "UltraLabel60"
        Me.UltraLabel60.Size = New System.Drawing.Size(108, 17)
        Me.UltraLabel60.TabIndex = 32
        Me.UltraLabel60.Text = "Overall Progress:"
        '
        'pnlDeploymentProgActions
        '
        Me.pnlDeploymentProgActions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDeploymentProgActions.Controls.Add(Me.btnStopDeployment)
        Me.pnlDeploymentProgActions.Controls.Add(Me.btnPauseResume)
        Me.pnlDeploymentProgActions.Location = New System.Drawing.Point(0, 64)
        Me.pnlDeploymentProgActions.Name = "pnlDeploymentProgActions"
        Me.pnlDeploymentProgActions.Size = New System.Drawing.Size(168, 80)
        Me.pnlDeploymentProgActions.TabIndex = 31
        '
        'btnStopDeployment
        '
        Me.btnStopDeployment.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnStopDeployment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStopDeployment.Location = New System.Drawing.Point(8, 48)
        Me.btnStopDeployment.Name = "btnStopDeployment"
        Me.btnStopDeployment.Size = New System.Drawing.Size(75, 23)
        Me.btnStopDeployment.TabIndex = 29
        Me.btnStopDeployment.Text = "Stop"
        '
        'btnPauseResume
        '
        Me.btnPauseResume.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnPauseResume.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPauseResume.Location = New System.Drawing.Point(8, 8)
        Me.btnPauseResume.Name = "btnPauseResume"
        Me.btnPauseResume.Size = New System.Drawing.Size(75, 23)
        Me.btnPauseResume.TabIndex = 28
        Me.btnPauseResume.Text = "Pause"
        '
        'UltraLabel45
        '
        Me.UltraLabel45.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Appearance57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance57.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Me.UltraLabel45.Appearance = Appearance57
        Me.UltraLabel45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance58.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance58.FontData.UnderlineAsString = "True"
        Me.UltraLabel45.HotTrackAppearance = Appearance58
        Me.UltraLabel45.Location = New System.Drawing.Point(0, 72)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel45.TabIndex = 30
        Me.UltraLabel45.Text = "Export to Excel"
        Me.UltraLabel45.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'progDeploy
        '
        Me.progDeploy.Location = New System.Drawing.Point(88, 152)
        Me.progDeploy.Name = "progDeploy"
        Me.progDeploy.Size = New System.Drawing.Size(112, 23)
        Me.progDeploy.TabIndex = 27
        Me.progDeploy.Text = "[Formatted]"
        Me.progDeploy.Visible = False
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.lblDeploymentProgress)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(716, 40)
        Me.Panel21.TabIndex = 35
        '
        'lblDeploymentProgress
        '
        Appearance59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.lblDeploymentProgress.Appearance = Appearance59
        Me.lblDeploymentProgress.AutoSize = True
        Me.lblDeploymentProgress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeploymentProgress.Location = New System.Drawing.Point(8, 8)
        Me.lblDeploymentProgress.Name = "lblDeploymentProgress"
        Me.lblDeploymentProgress.Size = New System.Drawing.Size(151, 20)
        Me.lblDeploymentProgress.TabIndex = 21
        Me.lblDeploymentProgress.Text = "Ping In Progress..."
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.UltraLabel44)
        Me.Panel17.Controls.Add(Me.UltraLabel48)
        Me.Panel17.Controls.Add(Me.UltraLabel49)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(734, 64)
        Me.Panel17.TabIndex = 10
        '
        'UltraLabel44
        '
        Me.UltraLabel44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel44.Appearance = Appearance60
        Me.UltraLabel44.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel44.TabIndex = 4
        '
        'UltraLabel48
        '
        Appearance61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel48.Appearance = Appearance61
        Me.UltraLabel48.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel48.TabIndex = 2
        Me.UltraLabel48.Text = "Ready to Check"
        '
        'UltraLabel49
        '
        Appearance62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel49.Appearance = Appearance62
        Me.UltraLabel49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel49.TabIndex = 3
        Me.UltraLabel49.Text = "Ping the remote computers and view their progress."
        '
        'TabCon1
        '
        Me.TabCon1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.TabCon1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCon1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCon1.Location = New System.Drawing.Point(0, 0)
        Me.TabCon1.Name = "TabCon1"
        Me.TabCon1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel18, Me.UltraGroupBox1})
        Me.TabCon1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCon1.Size = New System.Drawing.Size(736, 534)
        Me.TabCon1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabCon1.TabIndex = 2
        Me.TabCon1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab1.Key = "Start"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Start"
        UltraTab3.Key = "Target Systems"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Target Systems"
        UltraTab2.Key = "Deployment Options"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Ping Options"
        UltraTab4.Key = "Finish"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Finish"
        Me.TabCon1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab2, UltraTab4})
        Me.TabCon1.TabSize = New System.Drawing.Size(0, 40)
        Me.TabCon1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TabCon1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel18)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(734, 492)
        '
        'sfdExcel
        '
        Me.sfdExcel.DefaultExt = "xls"
        Me.sfdExcel.Filter = "Excel files (*.xls)|*.xls"
        Me.sfdExcel.Title = "Export to Excel"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 534)
        Me.Controls.Add(Me.TabCon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Availability Utility - 2008.3 - Fabrikam Tools"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBottomControls.ResumeLayout(False)
        Me.gbBottomControls.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        CType(Me.grdTargetList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Targets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.pnlReviewInformation.ResumeLayout(False)
        Me.pnlReviewInformation.PerformLayout()
        Me.pnlDeployProgress.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        CType(Me.grdDeployProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.pnlDeploymentProgActions.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        CType(Me.TabCon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCon1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
