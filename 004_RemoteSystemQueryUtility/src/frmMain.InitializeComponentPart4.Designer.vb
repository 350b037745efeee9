Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Targets_Band_0_ColumnClone1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim TargetID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim TargetName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim TargetAction_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim TargetStatus_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel51.Size = New System.Drawing.Size(488, 23)
        Me.UltraLabel51.TabIndex = 12
        Me.UltraLabel51.Text = "Can wildcards be used for queries?"
        Me.chkSkipStartPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkSkipStartPage.Appearance = Appearance26
        Me.chkSkipStartPage.GlyphStyle = Infragistics.Win.GlyphStyle.External
        Me.chkSkipStartPage.Location = New System.Drawing.Point(16, 378)
        Me.chkSkipStartPage.Name = "chkSkipStartPage"
        Me.chkSkipStartPage.Size = New System.Drawing.Size(240, 20)
        Me.chkSkipStartPage.TabIndex = 11
        Me.chkSkipStartPage.Text = "Skip this start page next time"
        Me.chkSkipStartPage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel5.TabIndex = 4
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(54, 168)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(584, 48)
        Me.UltraLabel8.TabIndex = 8
        Me.UltraLabel8.Text = "This tool uses WMI (Windows Management Instrumentation) to connect and retrieve i" & _
                "nformation from remote computers. Any account with administrative priviledges ca" & _
                "n be used to query machines."
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(30, 152)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(488, 23)
        Me.UltraLabel9.TabIndex = 7
        Me.UltraLabel9.Text = "What security account should I use to run the query?"
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(54, 88)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(584, 48)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Before begining your query you will need to know what information you want to ret" & _
                "urn. This utility can query for many things at one time so your information can " & _
                "be collected in one pass."
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel6.Appearance = Appearance16
        Me.UltraLabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(30, 72)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(274, 23)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "What do I need before I begin?"
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "This wizard will walk you through querying information on remote computers."
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 24)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Welcome!"
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ResizableVariableEdge
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.Panel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(842, 86)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance19.BackColor = System.Drawing.Color.DarkBlue
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 84)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(840, 1)
        Me.UltraLabel1.TabIndex = 6
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pnlOptions)
        Me.Panel2.Controls.Add(Me.UltraPictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(840, 85)
        Me.Panel2.TabIndex = 5
        Me.pnlOptions.Controls.Add(Me.Panel46)
        Me.pnlOptions.Controls.Add(Me.pnlToolBar)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOptions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlOptions.Location = New System.Drawing.Point(622, 0)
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
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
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
        Me.ddSave.Text = "My Query"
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
        Me.ddLoad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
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
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisPath
        Me.txtLogFileLoc.Appearance = Appearance24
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
        Me.pnlToolBar.Controls.Add(Me.UltraLabel73)
        Me.pnlToolBar.Controls.Add(Me.lblSave)
        Me.pnlToolBar.Controls.Add(Me.lblOptions)
        Me.pnlToolBar.Controls.Add(Me.UltraLabel71)
        Me.pnlToolBar.Controls.Add(Me.lblLoad)
        Me.pnlToolBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolBar.Name = "pnlToolBar"
        Me.pnlToolBar.Size = New System.Drawing.Size(218, 21)
        Me.pnlToolBar.TabIndex = 5
        Me.UltraLabel73.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.UltraLabel73.Appearance = Appearance23
        Me.UltraLabel73.AutoSize = True
        Me.UltraLabel73.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel73.Location = New System.Drawing.Point(68, 4)
        Me.UltraLabel73.Name = "UltraLabel73"
        Me.UltraLabel73.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel73.TabIndex = 6
        Me.UltraLabel73.Text = "|"
        Me.lblSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblSave.Appearance = Appearance21
        Me.lblSave.AutoSize = True
        Me.lblSave.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance22.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance22.FontData.UnderlineAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblSave.HotTrackAppearance = Appearance22
        Me.lblSave.Location = New System.Drawing.Point(23, 4)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(35, 17)
        Me.lblSave.TabIndex = 5
        Me.lblSave.Tag = "Save"
        Me.lblSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.lblSave, "Saves the settings for this query.")
        Me.lblSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.lblOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblOptions.Appearance = Appearance29
        Me.lblOptions.AutoSize = True
        Me.lblOptions.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance30.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance30.FontData.UnderlineAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblOptions.HotTrackAppearance = Appearance30
        Me.lblOptions.Location = New System.Drawing.Point(149, 4)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(51, 17)
        Me.lblOptions.TabIndex = 0
        Me.lblOptions.Tag = "Options"
        Me.lblOptions.Text = "Options"
        Me.ToolTip1.SetToolTip(Me.lblOptions, "Change the log file and delete saved query settings.")
        Me.lblOptions.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraLabel71.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.UltraLabel71.Appearance = Appearance31
        Me.UltraLabel71.AutoSize = True
        Me.UltraLabel71.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel71.Location = New System.Drawing.Point(131, 4)
        Me.UltraLabel71.Name = "UltraLabel71"
        Me.UltraLabel71.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel71.TabIndex = 4
        Me.UltraLabel71.Text = "|"
        Me.lblLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblLoad.Appearance = Appearance27
        Me.lblLoad.AutoSize = True
        Me.lblLoad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblLoad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance28.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance28.FontData.UnderlineAsString = "True"
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblLoad.HotTrackAppearance = Appearance28
        Me.lblLoad.Location = New System.Drawing.Point(86, 4)
        Me.lblLoad.Name = "lblLoad"
        Me.lblLoad.Size = New System.Drawing.Size(35, 17)
        Me.lblLoad.TabIndex = 3
        Me.lblLoad.Tag = "Load"
        Me.lblLoad.Text = "Load"
        Me.ToolTip1.SetToolTip(Me.lblLoad, "Loads the settings for a previously saved query.")
        Me.lblLoad.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraPictureBox1.AutoSize = True
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(316, 68)
        Me.UltraPictureBox1.TabIndex = 5
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.gbBottomControls)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(0, 490)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(842, 42)
        Me.Panel4.TabIndex = 6
        Me.gbBottomControls.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ResizableVariableEdge
        Me.gbBottomControls.Controls.Add(Me.UltraLabel80)
        Me.gbBottomControls.Controls.Add(Me.lblHelp)
        Me.gbBottomControls.Controls.Add(Me.btnBack)
        Me.gbBottomControls.Controls.Add(Me.btnCancel)
        Me.gbBottomControls.Controls.Add(Me.btnNext)
        Me.gbBottomControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBottomControls.Location = New System.Drawing.Point(0, 0)
        Me.gbBottomControls.Name = "gbBottomControls"
        Me.gbBottomControls.Size = New System.Drawing.Size(842, 42)
        Me.gbBottomControls.TabIndex = 6
        Me.gbBottomControls.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.ForeColor = System.Drawing.Color.Silver
        Me.UltraLabel80.Appearance = Appearance44
        Me.UltraLabel80.AutoSize = True
        Me.UltraLabel80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance45.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance45.FontData.UnderlineAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel80.HotTrackAppearance = Appearance45
        Me.UltraLabel80.Location = New System.Drawing.Point(54, 11)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(8, 17)
        Me.UltraLabel80.TabIndex = 7
        Me.UltraLabel80.Text = "|"
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblHelp.Appearance = Appearance46
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance47.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance47.FontData.UnderlineAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblHelp.HotTrackAppearance = Appearance47
        Me.lblHelp.Location = New System.Drawing.Point(16, 11)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(32, 17)
        Me.lblHelp.TabIndex = 6
        Me.lblHelp.Text = "Help"
        Me.lblHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Appearance = Appearance43
        Me.btnBack.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBack.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnBack.Enabled = False
        Me.btnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(569, 8)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "< Back"
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance = Appearance32
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(753, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Appearance = Appearance33
        Me.btnNext.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(661, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next >"
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(842, 532)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(842, 532)
        Me.Panel5.TabIndex = 2
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.Panel23)
        Me.Panel7.Controls.Add(Me.Panel25)
        Me.Panel7.Controls.Add(Me.Panel24)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.Panel7.Size = New System.Drawing.Size(842, 468)
        Me.Panel7.TabIndex = 11
        Me.Panel23.Controls.Add(Me.UltraLabel72)
        Me.Panel23.Controls.Add(Me.btnImport)
        Me.Panel23.Controls.Add(Me.progImport)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(360, 80)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(482, 372)
        Me.Panel23.TabIndex = 26
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraLabel72.Appearance = Appearance42
        Me.UltraLabel72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel72.Location = New System.Drawing.Point(0, 79)
        Me.UltraLabel72.Name = "UltraLabel72"
        Me.UltraLabel72.Size = New System.Drawing.Size(211, 47)
        Me.UltraLabel72.TabIndex = 23
        Me.UltraLabel72.Text = "This trial version is limited to querying 10 systems at a time."
        Me.btnImport.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnImport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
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
        Me.Panel25.Size = New System.Drawing.Size(360, 372)
        Me.Panel25.TabIndex = 28
        Me.grdTargetList.DataMember = "Targets"
        Me.grdTargetList.DataSource = Me.dsRemoteInstall
        Me.grdTargetList.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Appearance = Appearance2
        Me.grdTargetList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        TargetID_Column.Header.VisiblePosition = 0
        TargetID_Column.Hidden = True
        TargetName_Column.Header.Caption = "Target List:"
        TargetName_Column.Header.VisiblePosition = 1
        TargetName_Column.Width = 282
        TargetAction_Column.Header.VisiblePosition = 2
        TargetAction_Column.Hidden = True
        TargetAction_Column.Width = 72
        TargetStatus_Column.Header.VisiblePosition = 3
        TargetStatus_Column.Hidden = True
        TargetStatus_Column.Width = 72
        Targets_Band_0_ColumnClone1.Columns.AddRange(New Object() {TargetID_Column, TargetName_Column, TargetAction_Column, TargetStatus_Column})
        Me.grdTargetList.DisplayLayout.BandsSerializer.Add(Targets_Band_0_ColumnClone1)
        Me.grdTargetList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdTargetList.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTargetList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.White
        Me.grdTargetList.DisplayLayout.Override.AddRowAppearance = Appearance3
        Me.grdTargetList.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.grdTargetList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.grdTargetList.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Me.grdTargetList.DisplayLayout.Override.CellPadding = 3
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance5.TextHAlignAsString = "Left"
        Me.grdTargetList.DisplayLayout.Override.HeaderAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(213, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grdTargetList.DisplayLayout.Override.HotTrackRowSelectorAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.LightGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.TextVAlignAsString = "Middle"
        Me.grdTargetList.DisplayLayout.Override.RowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grdTargetList.DisplayLayout.Override.RowSelectorAppearance = Appearance8
        Me.grdTargetList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance9.BorderColor = System.Drawing.Color.Black
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.grdTargetList.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdTargetList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.grdTargetList.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.grdTargetList.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grdTargetList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTargetList.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdTargetList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTargetList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTargetList.Location = New System.Drawing.Point(16, 0)
        Me.grdTargetList.Name = "grdTargetList"
        Me.grdTargetList.Size = New System.Drawing.Size(320, 372)
        Me.grdTargetList.TabIndex = 25
        Me.Panel24.Controls.Add(Me.UltraLabel31)
        Me.Panel24.Controls.Add(Me.UltraLabel32)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(842, 80)
        Me.Panel24.TabIndex = 27
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel31.Appearance = Appearance25
        Me.UltraLabel31.AutoSize = True
        Me.UltraLabel31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(148, 20)
        Me.UltraLabel31.TabIndex = 23
        Me.UltraLabel31.Text = "Target Computers"
        Appearance41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel32.Appearance = Appearance41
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
        Me.Panel6.Size = New System.Drawing.Size(842, 64)
        Me.Panel6.TabIndex = 7
        Me.UltraLabel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel16.Appearance = Appearance1
        Me.UltraLabel16.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel16.TabIndex = 4
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel21.Appearance = Appearance10
        Me.UltraLabel21.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel21.TabIndex = 2
        Me.UltraLabel21.Text = "Target Computers"
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel25.Appearance = Appearance12
        Me.UltraLabel25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel25.TabIndex = 3
        Me.UltraLabel25.Text = "Select or create a target list of computers for this query."
        Me.UltraTabPageControl5.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
    End Sub

End Class
