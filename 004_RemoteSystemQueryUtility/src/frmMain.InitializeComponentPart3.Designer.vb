Imports System.IO
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand21 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn221 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn222 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn225 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn226 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook16 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand22 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn227 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn228 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn229 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn230 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook17 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraLabel79.Text = "Query for:"
        Panel37.Controls.Add(Me.chkOS)
        Panel37.Controls.Add(Me.UltraLabel81)
        Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Panel37.Location = New System.Drawing.Point(0, 0)
        Panel37.Name = "Panel37"
        Panel37.Size = New System.Drawing.Size(824, 80)
        Panel37.TabIndex = 45
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.chkOS.Appearance = Appearance1
        Me.chkOS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.OS", True))
        Me.chkOS.GlyphStyle = Infragistics.Win.GlyphStyle.Office2003
        Me.chkOS.Location = New System.Drawing.Point(8, 16)
        Me.chkOS.Name = "chkOS"
        Me.chkOS.Size = New System.Drawing.Size(704, 20)
        Me.chkOS.TabIndex = 44
        Me.chkOS.Text = "Operating System"
        Me.chkOS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel81.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel81.Name = "UltraLabel81"
        Me.UltraLabel81.Size = New System.Drawing.Size(610, 32)
        Me.UltraLabel81.TabIndex = 34
        Me.UltraLabel81.Text = "Query for information on the Operating System of the target computers. Important " & _
        "items like Service Pack Level, Install Date, and Last Boot Time can be easily re" & _
        "trieved."
        UltraTabPageControl14.Controls.Add(Me.Panel39)
        UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl14.Name = "UltraTabPageControl14"
        UltraTabPageControl14.Size = New System.Drawing.Size(824, 436)
        Panel39.Controls.Add(Me.pnlNetwork)
        Panel39.Controls.Add(Me.Panel45)
        Panel39.Dock = System.Windows.Forms.DockStyle.Fill
        Panel39.Location = New System.Drawing.Point(0, 0)
        Panel39.Name = "Panel39"
        Panel39.Size = New System.Drawing.Size(824, 436)
        Panel39.TabIndex = 3
        pnlNetwork.Controls.Add(Me.UltraLabel11)
        pnlNetwork.Controls.Add(Me.UltraLabel24)
        pnlNetwork.Controls.Add(Me.grdNetworkItems)
        pnlNetwork.Controls.Add(Me.UltraLabel67)
        pnlNetwork.Dock = System.Windows.Forms.DockStyle.Fill
        pnlNetwork.Enabled = False
        pnlNetwork.Location = New System.Drawing.Point(0, 80)
        pnlNetwork.Name = "pnlNetwork"
        pnlNetwork.Size = New System.Drawing.Size(824, 356)
        pnlNetwork.TabIndex = 46
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance2.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Me.UltraLabel11.Appearance = Appearance2
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance3.FontData.UnderlineAsString = "True"
        Me.UltraLabel11.HotTrackAppearance = Appearance3
        Me.UltraLabel11.Location = New System.Drawing.Point(536, 40)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel11.TabIndex = 42
        Me.UltraLabel11.Text = "De-select All"
        Me.UltraLabel11.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance4.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Me.UltraLabel24.Appearance = Appearance4
        Me.UltraLabel24.AutoSize = True
        Me.UltraLabel24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.FontData.UnderlineAsString = "True"
        Me.UltraLabel24.HotTrackAppearance = Appearance5
        Me.UltraLabel24.Location = New System.Drawing.Point(536, 16)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(77, 17)
        Me.UltraLabel24.TabIndex = 41
        Me.UltraLabel24.Text = "Select All"
        Me.UltraLabel24.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdNetworkItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdNetworkItems.DataMember = "QuerySelections"
        Me.grdNetworkItems.DataSource = Me.dsRemoteInstall
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdNetworkItems.DisplayLayout.Appearance = Appearance6
        Me.grdNetworkItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn221.Header.VisiblePosition = 0
        UltraGridColumn221.MaxWidth = 20
        UltraGridColumn221.MinWidth = 20
        UltraGridColumn221.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn221.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn221.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn221.Width = 20
        UltraGridColumn222.Header.Caption = "Item"
        UltraGridColumn222.Header.VisiblePosition = 1
        UltraGridColumn222.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn222.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn222.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn222.Width = 490
        UltraGridColumn225.Header.VisiblePosition = 2
        UltraGridColumn225.Hidden = True
        UltraGridColumn225.Width = 155
        UltraGridColumn226.Header.VisiblePosition = 3
        UltraGridColumn226.Hidden = True
        UltraGridColumn226.Width = 203
        UltraGridBand21.Columns.AddRange(New Object() {UltraGridColumn221, UltraGridColumn222, UltraGridColumn225, UltraGridColumn226})
        UltraGridBand21.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand21.ScrollTipField = "ItemName"
        UltraGridBand21.UseRowLayout = True
        Me.grdNetworkItems.DisplayLayout.BandsSerializer.Add(UltraGridBand21)
        Me.grdNetworkItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdNetworkItems.DisplayLayout.MaxColScrollRegions = 1
        Me.grdNetworkItems.DisplayLayout.MaxRowScrollRegions = 1
        Me.grdNetworkItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdNetworkItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdNetworkItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Appearance7.BorderColor = System.Drawing.Color.White
        Me.grdNetworkItems.DisplayLayout.Override.CellAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.White
        Me.grdNetworkItems.DisplayLayout.Override.RowAppearance = Appearance8
        Me.grdNetworkItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdNetworkItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdNetworkItems.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.grdNetworkItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdNetworkItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdNetworkItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook16.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.VisualStudio2005
        Me.grdNetworkItems.DisplayLayout.ScrollBarLook = ScrollBarLook16
        Me.grdNetworkItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdNetworkItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdNetworkItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdNetworkItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNetworkItems.Location = New System.Drawing.Point(128, 8)
        Me.grdNetworkItems.Name = "grdNetworkItems"
        Me.grdNetworkItems.Size = New System.Drawing.Size(392, 327)
        Me.grdNetworkItems.TabIndex = 40
        Me.grdNetworkItems.Tag = "10"
        Me.grdNetworkItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel67.Location = New System.Drawing.Point(24, 8)
        Me.UltraLabel67.Name = "UltraLabel67"
        Me.UltraLabel67.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel67.TabIndex = 39
        Me.UltraLabel67.Text = "Query for:"
        Panel45.Controls.Add(Me.chkNetwork)
        Panel45.Controls.Add(Me.UltraLabel70)
        Panel45.Dock = System.Windows.Forms.DockStyle.Top
        Panel45.Location = New System.Drawing.Point(0, 0)
        Panel45.Name = "Panel45"
        Panel45.Size = New System.Drawing.Size(824, 80)
        Panel45.TabIndex = 45
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 12.0!
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.chkNetwork.Appearance = Appearance10
        Me.chkNetwork.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.Network", True))
        Me.chkNetwork.GlyphStyle = Infragistics.Win.GlyphStyle.Office2003
        Me.chkNetwork.Location = New System.Drawing.Point(8, 16)
        Me.chkNetwork.Name = "chkNetwork"
        Me.chkNetwork.Size = New System.Drawing.Size(704, 20)
        Me.chkNetwork.TabIndex = 44
        Me.chkNetwork.Text = "Network"
        Me.chkNetwork.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel70.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel70.Name = "UltraLabel70"
        Me.UltraLabel70.Size = New System.Drawing.Size(610, 32)
        Me.UltraLabel70.TabIndex = 34
        Me.UltraLabel70.Text = "Query for information about the network of the target computer. IP Address, DHCP a" & _
        "nd DNS Server names and more."
        UltraTabPageControl12.Controls.Add(Me.Panel31)
        UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl12.Name = "UltraTabPageControl12"
        UltraTabPageControl12.Size = New System.Drawing.Size(824, 436)
        Panel31.AutoScroll = True
        Panel31.Controls.Add(Me.pnlPrinters)
        Panel31.Controls.Add(Me.Panel32)
        Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Panel31.Location = New System.Drawing.Point(0, 0)
        Panel31.Name = "Panel31"
        Panel31.Size = New System.Drawing.Size(824, 436)
        Panel31.TabIndex = 3
        pnlPrinters.Controls.Add(Me.Panel34)
        pnlPrinters.Controls.Add(Me.pnlPrinterName)
        pnlPrinters.Controls.Add(Me.Panel38)
        pnlPrinters.Dock = System.Windows.Forms.DockStyle.Fill
        pnlPrinters.Enabled = False
        pnlPrinters.Location = New System.Drawing.Point(0, 80)
        pnlPrinters.Name = "pnlPrinters"
        pnlPrinters.Size = New System.Drawing.Size(824, 356)
        pnlPrinters.TabIndex = 54
        Panel34.Controls.Add(Me.UltraLabel88)
        Panel34.Controls.Add(Me.UltraLabel87)
        Panel34.Controls.Add(Me.grdPrinterItems)
        Panel34.Controls.Add(Me.UltraLabel86)
        Panel34.Dock = System.Windows.Forms.DockStyle.Fill
        Panel34.Location = New System.Drawing.Point(0, 68)
        Panel34.Name = "Panel34"
        Panel34.Size = New System.Drawing.Size(824, 288)
        Panel34.TabIndex = 53
        Me.UltraLabel88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel88.Location = New System.Drawing.Point(24, 0)
        Me.UltraLabel88.Name = "UltraLabel88"
        Me.UltraLabel88.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel88.TabIndex = 45
        Me.UltraLabel88.Text = "Query for:"
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance11.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.UltraLabel87.Appearance = Appearance11
        Me.UltraLabel87.AutoSize = True
        Me.UltraLabel87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance12.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance12.FontData.UnderlineAsString = "True"
        Me.UltraLabel87.HotTrackAppearance = Appearance12
        Me.UltraLabel87.Location = New System.Drawing.Point(528, 8)
        Me.UltraLabel87.Name = "UltraLabel87"
        Me.UltraLabel87.Size = New System.Drawing.Size(77, 17)
        Me.UltraLabel87.TabIndex = 47
        Me.UltraLabel87.Text = "Select All"
        Me.UltraLabel87.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdPrinterItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdPrinterItems.DataMember = "QuerySelections"
        Me.grdPrinterItems.DataSource = Me.dsRemoteInstall
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdPrinterItems.DisplayLayout.Appearance = Appearance13
        Me.grdPrinterItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn227.Header.VisiblePosition = 0
        UltraGridColumn227.MaxWidth = 20
        UltraGridColumn227.MinWidth = 20
        UltraGridColumn227.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn227.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn227.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn227.Width = 20
        UltraGridColumn228.Header.Caption = "Item"
        UltraGridColumn228.Header.VisiblePosition = 1
        UltraGridColumn228.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn228.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn228.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn228.Width = 490
        UltraGridColumn229.Header.VisiblePosition = 2
        UltraGridColumn229.Hidden = True
        UltraGridColumn229.Width = 155
        UltraGridColumn230.Header.VisiblePosition = 3
        UltraGridColumn230.Hidden = True
        UltraGridColumn230.Width = 203
        UltraGridBand22.Columns.AddRange(New Object() {UltraGridColumn227, UltraGridColumn228, UltraGridColumn229, UltraGridColumn230})
        UltraGridBand22.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand22.ScrollTipField = "ItemName"
        UltraGridBand22.UseRowLayout = True
        Me.grdPrinterItems.DisplayLayout.BandsSerializer.Add(UltraGridBand22)
        Me.grdPrinterItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdPrinterItems.DisplayLayout.MaxColScrollRegions = 1
        Me.grdPrinterItems.DisplayLayout.MaxRowScrollRegions = 1
        Me.grdPrinterItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdPrinterItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdPrinterItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Appearance14.BorderColor = System.Drawing.Color.White
        Me.grdPrinterItems.DisplayLayout.Override.CellAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.White
        Me.grdPrinterItems.DisplayLayout.Override.RowAppearance = Appearance15
        Me.grdPrinterItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdPrinterItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdPrinterItems.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.grdPrinterItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdPrinterItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdPrinterItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook17.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.VisualStudio2005
        Me.grdPrinterItems.DisplayLayout.ScrollBarLook = ScrollBarLook17
        Me.grdPrinterItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdPrinterItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdPrinterItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdPrinterItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPrinterItems.Location = New System.Drawing.Point(128, 0)
        Me.grdPrinterItems.Name = "grdPrinterItems"
        Me.grdPrinterItems.Size = New System.Drawing.Size(392, 267)
        Me.grdPrinterItems.TabIndex = 50
        Me.grdPrinterItems.Tag = "7"
        Me.grdPrinterItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance17.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        Me.UltraLabel86.Appearance = Appearance17
        Me.UltraLabel86.AutoSize = True
        Me.UltraLabel86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance18.FontData.UnderlineAsString = "True"
        Me.UltraLabel86.HotTrackAppearance = Appearance18
        Me.UltraLabel86.Location = New System.Drawing.Point(528, 32)
        Me.UltraLabel86.Name = "UltraLabel86"
        Me.UltraLabel86.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel86.TabIndex = 48
        Me.UltraLabel86.Text = "De-select All"
        Me.UltraLabel86.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        pnlPrinterName.Controls.Add(Me.UltraLabel83)
        pnlPrinterName.Controls.Add(Me.txtPrinterName)
        pnlPrinterName.Dock = System.Windows.Forms.DockStyle.Top
        pnlPrinterName.Location = New System.Drawing.Point(0, 38)
        pnlPrinterName.Name = "pnlPrinterName"
        pnlPrinterName.Size = New System.Drawing.Size(824, 30)
        pnlPrinterName.TabIndex = 52
        Me.UltraLabel83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel83.Location = New System.Drawing.Point(24, 0)
        Me.UltraLabel83.Name = "UltraLabel83"
        Me.UltraLabel83.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel83.TabIndex = 36
        Me.UltraLabel83.Text = "Name:"
        Me.txtPrinterName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.PrinterText", True))
        Me.txtPrinterName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPrinterName.Location = New System.Drawing.Point(128, 0)
        Me.txtPrinterName.Name = "txtPrinterName"
        Me.txtPrinterName.Size = New System.Drawing.Size(392, 24)
        Me.txtPrinterName.TabIndex = 37
        Panel38.Controls.Add(Me.UltraLabel82)
        Panel38.Controls.Add(Me.ddPrinterQueryType)
        Panel38.Dock = System.Windows.Forms.DockStyle.Top
        Panel38.Location = New System.Drawing.Point(0, 0)
        Panel38.Name = "Panel38"
        Panel38.Size = New System.Drawing.Size(824, 38)
        Panel38.TabIndex = 54
        Me.UltraLabel82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel82.Location = New System.Drawing.Point(24, 8)
        Me.UltraLabel82.Name = "UltraLabel82"
        Me.UltraLabel82.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel82.TabIndex = 42
        Me.UltraLabel82.Text = "Query Type:"
        Me.ddPrinterQueryType.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "QueryInfo.PrinterQueryType", True))
        Me.ddPrinterQueryType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.ddPrinterQueryType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = 1
        ValueListItem1.DisplayText = "Printer Name"
        ValueListItem2.DataValue = 0
        ValueListItem2.DisplayText = "Port Name"
        Me.ddPrinterQueryType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.ddPrinterQueryType.Location = New System.Drawing.Point(128, 8)
        Me.ddPrinterQueryType.Name = "ddPrinterQueryType"
        Me.ddPrinterQueryType.Size = New System.Drawing.Size(352, 24)
        Me.ddPrinterQueryType.SyncWithCurrencyManager = False
        Me.ddPrinterQueryType.TabIndex = 44
        Me.ddPrinterQueryType.Text = "Printer Name"
        Panel32.Controls.Add(Me.chkPrinters)
        Panel32.Controls.Add(Me.UltraLabel85)
        Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Panel32.Location = New System.Drawing.Point(0, 0)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(824, 80)
        Panel32.TabIndex = 51
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 12.0!
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.chkPrinters.Appearance = Appearance19
        Me.chkPrinters.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.Printer", True))
        Me.chkPrinters.GlyphStyle = Infragistics.Win.GlyphStyle.Office2003
        Me.chkPrinters.Location = New System.Drawing.Point(8, 16)
        Me.chkPrinters.Name = "chkPrinters"
        Me.chkPrinters.Size = New System.Drawing.Size(704, 20)
        Me.chkPrinters.TabIndex = 45
        Me.chkPrinters.Text = "Printers"
        Me.chkPrinters.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel85.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel85.Name = "UltraLabel85"
        Me.UltraLabel85.Size = New System.Drawing.Size(610, 32)
        Me.UltraLabel85.TabIndex = 34
        Me.UltraLabel85.Text = "Find information about a printer on the target systems. Use criteria like ""Printe" & _
        "r Name"" or ""Port Name"" to narrow your search to one device."
        UltraTabPageControl13.Controls.Add(Me.Panel40)
        UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl13.Name = "UltraTabPageControl13"
        UltraTabPageControl13.Size = New System.Drawing.Size(824, 436)
        Panel40.Controls.Add(Me.Panel43)
        Panel40.Controls.Add(Me.Panel42)
        Panel40.Dock = System.Windows.Forms.DockStyle.Fill
        Panel40.Location = New System.Drawing.Point(0, 0)
        Panel40.Name = "Panel40"
        Panel40.Size = New System.Drawing.Size(824, 436)
        Panel40.TabIndex = 0
        Panel43.AutoScroll = True
        Panel43.Controls.Add(Me.pnlReadTextFile)
        Panel43.Controls.Add(Me.Panel44)
        Panel43.Dock = System.Windows.Forms.DockStyle.Fill
        Panel43.Location = New System.Drawing.Point(0, 72)
        Panel43.Name = "Panel43"
        Panel43.Size = New System.Drawing.Size(824, 364)
        Panel43.TabIndex = 53
        pnlReadTextFile.Controls.Add(Me.chkMatchCase)
        pnlReadTextFile.Controls.Add(Me.ddReturnLineType)
        pnlReadTextFile.Controls.Add(Me.UltraLabel89)
        pnlReadTextFile.Controls.Add(Me.txtTextToFind)
        pnlReadTextFile.Controls.Add(Me.UltraLabel84)
        pnlReadTextFile.Controls.Add(Me.txtFileToRead)
        pnlReadTextFile.Controls.Add(Me.UltraLabel66)
        pnlReadTextFile.Dock = System.Windows.Forms.DockStyle.Top
        pnlReadTextFile.Enabled = False
        pnlReadTextFile.Location = New System.Drawing.Point(0, 88)
        pnlReadTextFile.Name = "pnlReadTextFile"
        pnlReadTextFile.Size = New System.Drawing.Size(824, 125)
        pnlReadTextFile.TabIndex = 47
        Me.chkMatchCase.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.MatchCase", True))
        Me.chkMatchCase.GlyphStyle = Infragistics.Win.GlyphStyle.Office2003
        Me.chkMatchCase.Location = New System.Drawing.Point(383, 72)
        Me.chkMatchCase.Name = "chkMatchCase"
        Me.chkMatchCase.Size = New System.Drawing.Size(232, 20)
        Me.chkMatchCase.TabIndex = 44
        Me.chkMatchCase.Text = "Match Case"
        Me.chkMatchCase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ddReturnLineType.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "QueryInfo.FindType", True))
        Me.ddReturnLineType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.ddReturnLineType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "Containing"
        ValueListItem3.DisplayText = "Containing the Text to Find"
        ValueListItem4.DataValue = "Starting"
        ValueListItem4.DisplayText = "Starting with the Text to Find"
        ValueListItem5.DataValue = "Ending"
        ValueListItem5.DisplayText = "Ending with the Text to Find"
        Me.ddReturnLineType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.ddReturnLineType.Location = New System.Drawing.Point(136, 68)
        Me.ddReturnLineType.Name = "ddReturnLineType"
        Me.ddReturnLineType.Size = New System.Drawing.Size(232, 24)
        Me.ddReturnLineType.SyncWithCurrencyManager = False
        Me.ddReturnLineType.TabIndex = 43
        Me.ddReturnLineType.Text = "Containing the Text to Find"
        Me.UltraLabel89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel89.Location = New System.Drawing.Point(32, 68)
        Me.UltraLabel89.Name = "UltraLabel89"
        Me.UltraLabel89.Size = New System.Drawing.Size(96, 24)
        Me.UltraLabel89.TabIndex = 42
        Me.UltraLabel89.Text = "Return Line:"
        Me.txtTextToFind.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.TextToFind", True))
        Me.txtTextToFind.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTextToFind.Location = New System.Drawing.Point(136, 38)
        Me.txtTextToFind.Name = "txtTextToFind"
        Me.txtTextToFind.Size = New System.Drawing.Size(512, 24)
        Me.txtTextToFind.TabIndex = 41
        Me.UltraLabel84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel84.Location = New System.Drawing.Point(32, 38)
        Me.UltraLabel84.Name = "UltraLabel84"
        Me.UltraLabel84.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel84.TabIndex = 40
        Me.UltraLabel84.Text = "Text to Find:"
        Me.txtFileToRead.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.FileToQueryPath", True))
        Me.txtFileToRead.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtFileToRead.Location = New System.Drawing.Point(136, 8)
        Me.txtFileToRead.Name = "txtFileToRead"
        Me.txtFileToRead.Size = New System.Drawing.Size(512, 24)
        Me.txtFileToRead.TabIndex = 39
        Me.UltraLabel66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel66.Location = New System.Drawing.Point(32, 8)
        Me.UltraLabel66.Name = "UltraLabel66"
        Me.UltraLabel66.Size = New System.Drawing.Size(104, 24)
        Me.UltraLabel66.TabIndex = 38
        Me.UltraLabel66.Text = "File to Query:"
        Panel44.Controls.Add(Me.UltraLabel65)
        Panel44.Controls.Add(Me.chkReadTextFile)
        Panel44.Dock = System.Windows.Forms.DockStyle.Top
        Panel44.Location = New System.Drawing.Point(0, 0)
        Panel44.Name = "Panel44"
        Panel44.Size = New System.Drawing.Size(824, 88)
        Panel44.TabIndex = 46
        Me.UltraLabel65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel65.Location = New System.Drawing.Point(32, 32)
        Me.UltraLabel65.Name = "UltraLabel65"
        Me.UltraLabel65.Size = New System.Drawing.Size(610, 48)
        Me.UltraLabel65.TabIndex = 44
        Me.UltraLabel65.Text = resources.GetString("UltraLabel65.Text")
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 12.0!
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.chkReadTextFile.Appearance = Appearance20
        Me.chkReadTextFile.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.ReadTextFile", True))
        Me.chkReadTextFile.GlyphStyle = Infragistics.Win.GlyphStyle.Office2003
        Me.chkReadTextFile.Location = New System.Drawing.Point(16, 8)
        Me.chkReadTextFile.Name = "chkReadTextFile"
        Me.chkReadTextFile.Size = New System.Drawing.Size(544, 20)
        Me.chkReadTextFile.TabIndex = 45
        Me.chkReadTextFile.Text = "Read Text File"
        Me.chkReadTextFile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Panel42.Controls.Add(Me.UltraLabel58)
        Panel42.Controls.Add(Me.UltraLabel56)
        Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Panel42.Location = New System.Drawing.Point(0, 0)
        Panel42.Name = "Panel42"
        Panel42.Size = New System.Drawing.Size(824, 72)
        Panel42.TabIndex = 52
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel58.Appearance = Appearance21
        Me.UltraLabel58.AutoSize = True
        Me.UltraLabel58.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(8, 16)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(227, 20)
        Me.UltraLabel58.TabIndex = 35
        Me.UltraLabel58.Text = "Extended Query Information"
        Me.UltraLabel56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel56.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel56.Name = "UltraLabel56"
        Me.UltraLabel56.Size = New System.Drawing.Size(610, 24)
        Me.UltraLabel56.TabIndex = 34
        Me.UltraLabel56.Text = "Use this section to query systems for information not accessable through WMI."
        UltraTabPageControl1.Controls.Add(Me.Panel3)
        UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        UltraTabPageControl1.Controls.Add(Me.Panel4)
        UltraTabPageControl1.Location = New System.Drawing.Point(1, 41)
        UltraTabPageControl1.Name = "UltraTabPageControl1"
        UltraTabPageControl1.Size = New System.Drawing.Size(842, 532)
        Panel3.BackColor = System.Drawing.Color.White
        Panel3.Controls.Add(Me.UltraLabel14)
        Panel3.Controls.Add(Me.UltraLabel50)
        Panel3.Controls.Add(Me.UltraLabel51)
        Panel3.Controls.Add(Me.chkSkipStartPage)
        Panel3.Controls.Add(Me.UltraLabel5)
        Panel3.Controls.Add(Me.UltraLabel8)
        Panel3.Controls.Add(Me.UltraLabel9)
        Panel3.Controls.Add(Me.UltraLabel7)
        Panel3.Controls.Add(Me.UltraLabel6)
        Panel3.Controls.Add(Me.UltraLabel4)
        Panel3.Controls.Add(Me.UltraLabel3)
        Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Panel3.Location = New System.Drawing.Point(0, 86)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(842, 404)
        Panel3.TabIndex = 2
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraLabel14.Appearance = Appearance22
        Me.UltraLabel14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(32, 334)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel14.TabIndex = 13
        Me.UltraLabel14.Text = "This trial version is limited to querying 10 systems at a time."
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel50.Appearance = Appearance23
        Me.UltraLabel50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel50.Location = New System.Drawing.Point(56, 264)
        Me.UltraLabel50.Name = "UltraLabel50"
        Me.UltraLabel50.Size = New System.Drawing.Size(584, 64)
        Me.UltraLabel50.TabIndex = 13
        Me.UltraLabel50.Text = resources.GetString("UltraLabel50.Text")
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel51.Appearance = Appearance24
        Me.UltraLabel51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(32, 248)
        Me.UltraLabel51.Name = "UltraLabel51"
    End Sub

#End Region


End Class
