Imports System.IO
Imports System.Management
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports Infragistics.Win
Imports System.ComponentModel


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim Appearance310 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim TargetID_TargetList As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim TargetName_TargetList As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim TargetAction_TargetList As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim TargetStatus_TargetList As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim bgWorkerThread_TargetList As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("bgWorkerThread")
        Dim Appearance401 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance402 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook10 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance310.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel17.Appearance = Appearance310
        Me.UltraLabel17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(24, 80)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel17.TabIndex = 7
        Me.UltraLabel17.Text = "Install File:"
        Me.Panel1.Controls.Add(Me.UltraLabel18)
        Me.Panel1.Controls.Add(Me.UltraLabel20)
        Me.Panel1.Controls.Add(Me.UltraLabel19)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(780, 64)
        Me.Panel1.TabIndex = 6
        Me.UltraLabel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance311.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel18.Appearance = Appearance311
        Me.UltraLabel18.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel18.TabIndex = 4
        Appearance312.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel20.Appearance = Appearance312
        Me.UltraLabel20.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(216, 24)
        Me.UltraLabel20.TabIndex = 2
        Me.UltraLabel20.Text = "Installation Package"
        Appearance313.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel19.Appearance = Appearance313
        Me.UltraLabel19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel19.TabIndex = 3
        Me.UltraLabel19.Text = "Select the installation package to be used in this deployment."
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Controls.Add(Me.gbBottomControls)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel18.Location = New System.Drawing.Point(0, 566)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(780, 42)
        Me.Panel18.TabIndex = 9
        Me.gbBottomControls.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.gbBottomControls.Controls.Add(Me.btnCancel)
        Me.gbBottomControls.Controls.Add(Me.btnBack)
        Me.gbBottomControls.Controls.Add(Me.UltraLabel80)
        Me.gbBottomControls.Controls.Add(Me.btnNext)
        Me.gbBottomControls.Controls.Add(Me.lblHelp)
        Me.gbBottomControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBottomControls.Location = New System.Drawing.Point(0, 0)
        Me.gbBottomControls.Name = "gbBottomControls"
        Me.gbBottomControls.Size = New System.Drawing.Size(780, 42)
        Me.gbBottomControls.TabIndex = 6
        Me.gbBottomControls.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance = Appearance14
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(691, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Appearance = Appearance42
        Me.btnBack.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBack.Enabled = False
        Me.btnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(507, 8)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "< Back"
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.ForeColor = System.Drawing.Color.Silver
        Me.UltraLabel80.Appearance = Appearance51
        Me.UltraLabel80.AutoSize = True
        Me.UltraLabel80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance52.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance52.FontData.UnderlineAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel80.HotTrackAppearance = Appearance52
        Me.UltraLabel80.Location = New System.Drawing.Point(54, 11)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel80.TabIndex = 7
        Me.UltraLabel80.Text = "|"
        Me.btnNext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Appearance = Appearance53
        Me.btnNext.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(599, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next >"
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblHelp.Appearance = Appearance54
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance65.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance65.FontData.UnderlineAsString = "True"
        Appearance65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblHelp.HotTrackAppearance = Appearance65
        Me.lblHelp.Location = New System.Drawing.Point(16, 11)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(32, 17)
        Me.lblHelp.TabIndex = 6
        Me.lblHelp.Text = "Help"
        Me.lblHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.Panel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(780, 86)
        Me.UltraGroupBox1.TabIndex = 8
        Me.UltraGroupBox1.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Appearance66.BackColor = System.Drawing.Color.DarkBlue
        Me.UltraLabel1.Appearance = Appearance66
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 84)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(778, 1)
        Me.UltraLabel1.TabIndex = 6
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pnlOptions)
        Me.Panel2.Controls.Add(Me.UltraPictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(778, 85)
        Me.Panel2.TabIndex = 5
        Me.pnlOptions.Controls.Add(Me.Panel46)
        Me.pnlOptions.Controls.Add(Me.pnlToolBar)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOptions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlOptions.Location = New System.Drawing.Point(560, 0)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(218, 85)
        Me.pnlOptions.TabIndex = 6
        Me.Panel46.Controls.Add(Me.UltraGroupBox2)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(0, 21)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(218, 64)
        Me.Panel46.TabIndex = 6
        Me.Panel46.Visible = False
        Me.UltraGroupBox2.Controls.Add(Me.pnlSave)
        Me.UltraGroupBox2.Controls.Add(Me.pnlLoad)
        Me.UltraGroupBox2.Controls.Add(Me.pnlLogFile)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(218, 64)
        Me.UltraGroupBox2.TabIndex = 4
        Me.UltraGroupBox2.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.pnlSave.Controls.Add(Me.btnSave)
        Me.pnlSave.Controls.Add(Me.ddSave)
        Me.pnlSave.Location = New System.Drawing.Point(3, 0)
        Me.pnlSave.Name = "pnlSave"
        Me.pnlSave.Size = New System.Drawing.Size(28, 61)
        Me.pnlSave.TabIndex = 1
        Me.pnlSave.Tag = "Save"
        Me.btnSave.Location = New System.Drawing.Point(5, 35)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 18)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.ddSave.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddSave.Location = New System.Drawing.Point(5, 10)
        Me.ddSave.Name = "ddSave"
        Me.ddSave.Size = New System.Drawing.Size(192, 21)
        Me.ddSave.SyncWithCurrencyManager = False
        Me.ddSave.TabIndex = 0
        Me.ddSave.Text = "My Install"
        Me.pnlLoad.Controls.Add(Me.btnLoad)
        Me.pnlLoad.Controls.Add(Me.ddLoad)
        Me.pnlLoad.Location = New System.Drawing.Point(46, 10)
        Me.pnlLoad.Name = "pnlLoad"
        Me.pnlLoad.Size = New System.Drawing.Size(30, 62)
        Me.pnlLoad.TabIndex = 2
        Me.pnlLoad.Tag = "Load"
        Me.btnLoad.Location = New System.Drawing.Point(5, 35)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(56, 18)
        Me.btnLoad.TabIndex = 1
        Me.btnLoad.Text = "Load"
        Me.ddLoad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddLoad.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.ddLoad.Location = New System.Drawing.Point(5, 10)
        Me.ddLoad.Name = "ddLoad"
        Me.ddLoad.Size = New System.Drawing.Size(192, 21)
        Me.ddLoad.SyncWithCurrencyManager = False
        Me.ddLoad.TabIndex = 0
        Me.pnlLogFile.Controls.Add(Me.txtLogFileLoc)
        Me.pnlLogFile.Controls.Add(Me.UltraLabel90)
        Me.pnlLogFile.Controls.Add(Me.btnLogFileBrowse)
        Me.pnlLogFile.Location = New System.Drawing.Point(88, 10)
        Me.pnlLogFile.Name = "pnlLogFile"
        Me.pnlLogFile.Size = New System.Drawing.Size(33, 61)
        Me.pnlLogFile.TabIndex = 3
        Me.pnlLogFile.Tag = "Log File"
        Appearance69.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.txtLogFileLoc.Appearance = Appearance69
        Me.txtLogFileLoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtLogFileLoc.Location = New System.Drawing.Point(5, 29)
        Me.txtLogFileLoc.Name = "txtLogFileLoc"
        Me.txtLogFileLoc.ReadOnly = True
        Me.txtLogFileLoc.Size = New System.Drawing.Size(164, 21)
        Me.txtLogFileLoc.TabIndex = 3
        Me.UltraLabel90.AutoSize = True
        Me.UltraLabel90.Location = New System.Drawing.Point(5, 10)
        Me.UltraLabel90.Name = "UltraLabel90"
        Me.UltraLabel90.Size = New System.Drawing.Size(48, 14)
        Me.UltraLabel90.TabIndex = 2
        Me.UltraLabel90.Text = "Log File:"
        Me.btnLogFileBrowse.Location = New System.Drawing.Point(175, 29)
        Me.btnLogFileBrowse.Name = "btnLogFileBrowse"
        Me.btnLogFileBrowse.Size = New System.Drawing.Size(22, 18)
        Me.btnLogFileBrowse.TabIndex = 1
        Me.btnLogFileBrowse.Text = "..."
        Me.pnlToolBar.Controls.Add(Me.UltraLabel2)
        Me.pnlToolBar.Controls.Add(Me.lblSave)
        Me.pnlToolBar.Controls.Add(Me.lblOptions)
        Me.pnlToolBar.Controls.Add(Me.UltraLabel14)
        Me.pnlToolBar.Controls.Add(Me.lblLoad)
        Me.pnlToolBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolBar.Name = "pnlToolBar"
        Me.pnlToolBar.Size = New System.Drawing.Size(218, 21)
        Me.pnlToolBar.TabIndex = 5
        Me.UltraLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.UltraLabel2.Appearance = Appearance70
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(68, 4)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Text = "|"
        Me.lblSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblSave.Appearance = Appearance71
        Me.lblSave.AutoSize = True
        Me.lblSave.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance72.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance72.FontData.UnderlineAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblSave.HotTrackAppearance = Appearance72
        Me.lblSave.Location = New System.Drawing.Point(23, 4)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(35, 17)
        Me.lblSave.TabIndex = 5
        Me.lblSave.Tag = "Save"
        Me.lblSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.lblSave, "Saves the settings for this deployment.")
        Me.lblSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.lblOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblOptions.Appearance = Appearance73
        Me.lblOptions.AutoSize = True
        Me.lblOptions.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance74.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance74.FontData.UnderlineAsString = "True"
        Appearance74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblOptions.HotTrackAppearance = Appearance74
        Me.lblOptions.Location = New System.Drawing.Point(149, 4)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(51, 17)
        Me.lblOptions.TabIndex = 0
        Me.lblOptions.Tag = "Options"
        Me.lblOptions.Text = "Options"
        Me.ToolTip1.SetToolTip(Me.lblOptions, "Change the log file and delete saved deployment settings.")
        Me.lblOptions.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.UltraLabel14.Appearance = Appearance75
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(131, 4)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel14.TabIndex = 4
        Me.UltraLabel14.Text = "|"
        Me.lblLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblLoad.Appearance = Appearance76
        Me.lblLoad.AutoSize = True
        Me.lblLoad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblLoad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance77.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance77.FontData.UnderlineAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblLoad.HotTrackAppearance = Appearance77
        Me.lblLoad.Location = New System.Drawing.Point(86, 4)
        Me.lblLoad.Name = "lblLoad"
        Me.lblLoad.Size = New System.Drawing.Size(35, 17)
        Me.lblLoad.TabIndex = 3
        Me.lblLoad.Tag = "Load"
        Me.lblLoad.Text = "Load"
        Me.ToolTip1.SetToolTip(Me.lblLoad, "Loads a the settings for a previously saved deployment.")
        Me.lblLoad.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraPictureBox1.AutoSize = True
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(316, 68)
        Me.UltraPictureBox1.TabIndex = 5
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(780, 608)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(780, 608)
        Me.Panel5.TabIndex = 2
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.Panel23)
        Me.Panel7.Controls.Add(Me.Panel25)
        Me.Panel7.Controls.Add(Me.Panel24)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.Panel7.Size = New System.Drawing.Size(780, 544)
        Me.Panel7.TabIndex = 11
        Me.Panel23.Controls.Add(Me.UltraLabel67)
        Me.Panel23.Controls.Add(Me.btnImport)
        Me.Panel23.Controls.Add(Me.progImport)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(360, 80)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(420, 448)
        Me.Panel23.TabIndex = 26
        Appearance193.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraLabel67.Appearance = Appearance193
        Me.UltraLabel67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel67.Location = New System.Drawing.Point(3, 79)
        Me.UltraLabel67.Name = "UltraLabel67"
        Me.UltraLabel67.Size = New System.Drawing.Size(247, 47)
        Me.UltraLabel67.TabIndex = 23
        Me.UltraLabel67.Text = "This trial version is limited to targeting 10 systems at a time."
        Me.btnImport.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnImport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Location = New System.Drawing.Point(0, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 22
        Me.btnImport.Text = "Import..."
        Me.progImport.Location = New System.Drawing.Point(0, 40)
        Me.progImport.Name = "progImport"
        Me.progImport.Size = New System.Drawing.Size(184, 23)
        Me.progImport.TabIndex = 1
        Me.progImport.Text = "[Formatted]"
        Me.progImport.Visible = False
        Me.Panel25.Controls.Add(Me.grdTargetList)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel25.Location = New System.Drawing.Point(0, 80)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Padding = New System.Windows.Forms.Padding(16, 0, 24, 0)
        Me.Panel25.Size = New System.Drawing.Size(360, 448)
        Me.Panel25.TabIndex = 28
        Me.grdTargetList.DataMember = "Targets"
        Me.grdTargetList.DataSource = Me.dsRemoteInstall
        Me.grdTargetList.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance194.BackColor = System.Drawing.Color.White
        Appearance194.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Appearance = Appearance194
        Me.grdTargetList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        TargetID_TargetList.Header.VisiblePosition = 0
        TargetID_TargetList.Hidden = True
        TargetName_TargetList.Header.Caption = "Target List:"
        TargetName_TargetList.Header.VisiblePosition = 1
        TargetName_TargetList.Width = 282
        TargetAction_TargetList.Header.VisiblePosition = 2
        TargetAction_TargetList.Hidden = True
        TargetAction_TargetList.Width = 72
        TargetStatus_TargetList.Header.VisiblePosition = 3
        TargetStatus_TargetList.Hidden = True
        TargetStatus_TargetList.Width = 72
        bgWorkerThread_TargetList.Header.VisiblePosition = 4
        bgWorkerThread_TargetList.Hidden = True
        bgWorkerThread_TargetList.Width = 94
        UltraGridBand2.Columns.AddRange(New Object() {TargetID_TargetList, TargetName_TargetList, TargetAction_TargetList, TargetStatus_TargetList, bgWorkerThread_TargetList})
        Me.grdTargetList.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdTargetList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.grdTargetList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance401.BackColor = System.Drawing.Color.White
        Me.grdTargetList.DisplayLayout.Override.AddRowAppearance = Appearance401
        Me.grdTargetList.DisplayLayout.Override.AllowAddNew = CType(6, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.grdTargetList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.grdTargetList.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Me.grdTargetList.DisplayLayout.Override.CellPadding = 3
        Appearance165.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance165.TextHAlignAsString = "Left"
        Me.grdTargetList.DisplayLayout.Override.HeaderAppearance = Appearance165
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(213, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance38.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.grdTargetList.DisplayLayout.Override.HotTrackRowSelectorAppearance = Appearance38
        Appearance39.BorderColor = System.Drawing.Color.LightGray
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.TextVAlignAsString = "Middle"
        Me.grdTargetList.DisplayLayout.Override.RowAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance40.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.grdTargetList.DisplayLayout.Override.RowSelectorAppearance = Appearance40
        Me.grdTargetList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance41.BorderColor = System.Drawing.Color.Black
        Appearance41.ForeColor = System.Drawing.Color.Black
        Me.grdTargetList.DisplayLayout.Override.SelectedRowAppearance = Appearance41
        Appearance402.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance402.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance402
        Me.grdTargetList.DisplayLayout.RowConnectorStyle = CType(1, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        ScrollBarLook10.ViewStyle = CType(3, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.grdTargetList.DisplayLayout.ScrollBarLook = ScrollBarLook10
        Me.grdTargetList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.grdTargetList.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdTargetList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTargetList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTargetList.Location = New System.Drawing.Point(16, 0)
        Me.grdTargetList.Name = "grdTargetList"
        Me.grdTargetList.Size = New System.Drawing.Size(320, 448)
        Me.grdTargetList.TabIndex = 25
        Me.Panel24.Controls.Add(Me.UltraLabel31)
        Me.Panel24.Controls.Add(Me.UltraLabel32)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(780, 80)
        Me.Panel24.TabIndex = 27
        Appearance86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel31.Appearance = Appearance86
        Me.UltraLabel31.AutoSize = True
        Me.UltraLabel31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(148, 20)
        Me.UltraLabel31.TabIndex = 23
        Me.UltraLabel31.Text = "Target Computers"
        Appearance97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel32.Appearance = Appearance97
        Me.UltraLabel32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel32.TabIndex = 22
        Me.UltraLabel32.Text = "Import a list of computers from a text file and\or add names manually. You can use" & _
            " either the computer name or IP address."
        Me.Panel6.Controls.Add(Me.UltraLabel16)
        Me.Panel6.Controls.Add(Me.UltraLabel21)
        Me.Panel6.Controls.Add(Me.UltraLabel25)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(780, 64)
        Me.Panel6.TabIndex = 7
        Me.UltraLabel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel16.Appearance = Appearance98
        Me.UltraLabel16.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel16.TabIndex = 4
        Appearance99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel21.Appearance = Appearance99
        Me.UltraLabel21.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel21.TabIndex = 2
        Me.UltraLabel21.Text = "Target Computers"
        Appearance100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel25.Appearance = Appearance100
        Me.UltraLabel25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel25.TabIndex = 3
        Me.UltraLabel25.Text = "Select or create a target list of computers for this distribution."
        Me.UltraTabPageControl6.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(780, 608)
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.Panel15)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(780, 608)
        Me.Panel8.TabIndex = 4
        Me.Panel15.AutoScroll = True
        Me.Panel15.Controls.Add(Me.optAccount)
        Me.Panel15.Controls.Add(Me.UltraLabel29)
        Me.Panel15.Controls.Add(Me.grpCredentials)
        Me.Panel15.Controls.Add(Me.UltraLabel36)
        Me.Panel15.Controls.Add(Me.UltraLabel37)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 64)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(780, 544)
        Me.Panel15.TabIndex = 11
        Appearance101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.optAccount.Appearance = Appearance101
        Me.optAccount.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optAccount.CheckedIndex = 0
        Me.optAccount.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", Me.dsRemoteInstall, "RemoteInstallInfo.UseCreds", True))
        Me.optAccount.GlyphStyle = CType(2, Infragistics.Win.GlyphStyle)
        ValueListItem5.DataValue = "Current"
        ValueListItem5.DisplayText = "Use my current logged in account"
        ValueListItem6.DataValue = "Domain"
        ValueListItem6.DisplayText = "Specify an account"
        Me.optAccount.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.optAccount.ItemSpacingVertical = 8
        Me.optAccount.Location = New System.Drawing.Point(56, 97)
        Me.optAccount.Name = "optAccount"
        Me.optAccount.Size = New System.Drawing.Size(328, 49)
        Me.optAccount.TabIndex = 30
        Me.optAccount.Text = "Use my current logged in account"
        Me.optAccount.TextIndentation = 4
        Me.optAccount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel29.Appearance = Appearance102
        Me.UltraLabel29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region


End Class
