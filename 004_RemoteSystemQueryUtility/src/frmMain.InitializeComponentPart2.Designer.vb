Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand35 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook27 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand36 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook28 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand37 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("QuerySelections", -1)
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Collect")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemName")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemPropertyName")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Win32Object")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook29 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        UltraLabel22.Location = New System.Drawing.Point(24, 67)
        UltraLabel22.Name = "UltraLabel22"
        UltraLabel22.Size = New System.Drawing.Size(104, 24)
        UltraLabel22.TabIndex = 39
        UltraLabel22.Text = "Key:"
        txtKeyPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.RegPath", True))
        txtKeyPath.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtKeyPath.Location = New System.Drawing.Point(128, 37)
        txtKeyPath.Name = "txtKeyPath"
        txtKeyPath.Size = New System.Drawing.Size(512, 24)
        txtKeyPath.TabIndex = 37
        UltraLabel23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel23.Location = New System.Drawing.Point(24, 37)
        UltraLabel23.Name = "UltraLabel23"
        UltraLabel23.Size = New System.Drawing.Size(104, 24)
        UltraLabel23.TabIndex = 36
        UltraLabel23.Text = "Key Path:"
        ddRegistryHive.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "QueryInfo.RegHive", True))
        ddRegistryHive.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        ddRegistryHive.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem14.DataValue = "ClassesRoot"
        ValueListItem14.DisplayText = "HKEY_CLASSES_ROOT"
        ValueListItem16.DataValue = "CurrentUser"
        ValueListItem16.DisplayText = "HKEY_CURRENT_USER"
        ValueListItem17.DataValue = "LocalMachine"
        ValueListItem17.DisplayText = "HKEY_LOCAL_MACHINE"
        ValueListItem18.DataValue = "Users"
        ValueListItem18.DisplayText = "HKEY_USERS"
        ValueListItem19.DataValue = "CurrentConfig"
        ValueListItem19.DisplayText = "HKEY_CURRENT_CONFIG"
        ddRegistryHive.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem14, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19})
        ddRegistryHive.Location = New System.Drawing.Point(128, 8)
        ddRegistryHive.Name = "ddRegistryHive"
        ddRegistryHive.Size = New System.Drawing.Size(352, 24)
        ddRegistryHive.SyncWithCurrencyManager = False
        ddRegistryHive.TabIndex = 44
        ddRegistryHive.Text = "HKEY_LOCAL_MACHINE"
        txtValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.RegKey", True))
        txtValue.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtValue.Location = New System.Drawing.Point(128, 67)
        txtValue.Name = "txtValue"
        txtValue.Size = New System.Drawing.Size(352, 24)
        txtValue.TabIndex = 43
        UltraLabel57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel57.Location = New System.Drawing.Point(24, 8)
        UltraLabel57.Name = "UltraLabel57"
        UltraLabel57.Size = New System.Drawing.Size(104, 24)
        UltraLabel57.TabIndex = 42
        UltraLabel57.Text = "Registry Hive:"
        Panel33.Controls.Add(Me.chkRegistry)
        Panel33.Controls.Add(Me.UltraLabel20)
        Panel33.Controls.Add(Me.UltraLabel13)
        Panel33.Controls.Add(Me.UltraLabel47)
        Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Panel33.Location = New System.Drawing.Point(0, 0)
        Panel33.Name = "Panel33"
        Panel33.Size = New System.Drawing.Size(824, 120)
        Panel33.TabIndex = 46
        Appearance76.FontData.BoldAsString = "True"
        Appearance76.FontData.SizeInPoints = 12.0!
        Appearance76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        chkRegistry.Appearance = Appearance76
        chkRegistry.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.Registry", True))
        chkRegistry.GlyphStyle = Infragistics.Win.GlyphStyle.Vista
        chkRegistry.Location = New System.Drawing.Point(8, 16)
        chkRegistry.Name = "chkRegistry"
        chkRegistry.Size = New System.Drawing.Size(696, 20)
        chkRegistry.TabIndex = 45
        chkRegistry.Text = "Registry"
        chkRegistry.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        UltraLabel20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel20.Location = New System.Drawing.Point(24, 104)
        UltraLabel20.Name = "UltraLabel20"
        UltraLabel20.Size = New System.Drawing.Size(610, 16)
        UltraLabel20.TabIndex = 41
        UltraLabel20.Text = "Example (Key): ProductId"
        UltraLabel13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel13.Location = New System.Drawing.Point(24, 80)
        UltraLabel13.Name = "UltraLabel13"
        UltraLabel13.Size = New System.Drawing.Size(610, 16)
        UltraLabel13.TabIndex = 40
        UltraLabel13.Text = "Example (Hive && Path): HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersi" & _
            "on"
        UltraLabel47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel47.Location = New System.Drawing.Point(24, 40)
        UltraLabel47.Name = "UltraLabel47"
        UltraLabel47.Size = New System.Drawing.Size(610, 32)
        UltraLabel47.TabIndex = 34
        UltraLabel47.Text = "Retrieve the value of a registry key on the target systems. Select the Registry H" & _
            "ive and enter the path the Registry Key from that Hive."
        UltraTabPageControl9.Controls.Add(Me.Panel28)
        UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl9.Name = "UltraTabPageControl9"
        UltraTabPageControl9.Size = New System.Drawing.Size(824, 436)
        Panel28.AutoScroll = True
        Panel28.Controls.Add(Me.pnlServices)
        Panel28.Controls.Add(Me.Panel35)
        Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Panel28.Location = New System.Drawing.Point(0, 0)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(824, 436)
        Panel28.TabIndex = 2
        pnlServices.Controls.Add(Me.UltraLabel76)
        pnlServices.Controls.Add(Me.grdServiceItems)
        pnlServices.Controls.Add(Me.ddServiceQueryType)
        pnlServices.Controls.Add(Me.UltraLabel75)
        pnlServices.Controls.Add(Me.UltraLabel59)
        pnlServices.Controls.Add(Me.txtServiceInfo)
        pnlServices.Controls.Add(Me.UltraLabel64)
        pnlServices.Controls.Add(Me.UltraLabel69)
        pnlServices.Dock = System.Windows.Forms.DockStyle.Fill
        pnlServices.Enabled = False
        pnlServices.Location = New System.Drawing.Point(0, 80)
        pnlServices.Name = "pnlServices"
        pnlServices.Size = New System.Drawing.Size(824, 356)
        pnlServices.TabIndex = 53
        UltraLabel76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel76.Location = New System.Drawing.Point(24, 68)
        UltraLabel76.Name = "UltraLabel76"
        UltraLabel76.Size = New System.Drawing.Size(104, 24)
        UltraLabel76.TabIndex = 45
        UltraLabel76.Text = "Query for:"
        grdServiceItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        grdServiceItems.DataMember = "QuerySelections"
        grdServiceItems.DataSource = Me.dsRemoteInstall
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BorderColor = System.Drawing.Color.LightSteelBlue
        grdServiceItems.DisplayLayout.Appearance = Appearance75
        grdServiceItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn37.Header.VisiblePosition = 0
        UltraGridColumn37.MaxWidth = 20
        UltraGridColumn37.MinWidth = 20
        UltraGridColumn37.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn37.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn37.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn37.Width = 20
        UltraGridColumn38.Header.Caption = "Item"
        UltraGridColumn38.Header.VisiblePosition = 1
        UltraGridColumn38.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn38.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn38.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn38.Width = 490
        UltraGridColumn39.Header.VisiblePosition = 2
        UltraGridColumn39.Hidden = True
        UltraGridColumn39.Width = 155
        UltraGridColumn40.Header.VisiblePosition = 3
        UltraGridColumn40.Hidden = True
        UltraGridColumn40.Width = 203
        UltraGridBand35.Columns.AddRange(New Object() {UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40})
        UltraGridBand35.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand35.ScrollTipField = "ItemName"
        UltraGridBand35.UseRowLayout = True
        grdServiceItems.DisplayLayout.BandsSerializer.Add(UltraGridBand35)
        grdServiceItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        grdServiceItems.DisplayLayout.MaxColScrollRegions = 1
        grdServiceItems.DisplayLayout.MaxRowScrollRegions = 1
        grdServiceItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        grdServiceItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        grdServiceItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Appearance133.BorderColor = System.Drawing.Color.White
        grdServiceItems.DisplayLayout.Override.CellAppearance = Appearance133
        Appearance72.BorderColor = System.Drawing.Color.White
        grdServiceItems.DisplayLayout.Override.RowAppearance = Appearance72
        grdServiceItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        grdServiceItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        grdServiceItems.DisplayLayout.Override.SelectedRowAppearance = Appearance103
        grdServiceItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        grdServiceItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        grdServiceItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook27.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        grdServiceItems.DisplayLayout.ScrollBarLook = ScrollBarLook27
        grdServiceItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        grdServiceItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        grdServiceItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        grdServiceItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdServiceItems.Location = New System.Drawing.Point(128, 68)
        grdServiceItems.Name = "grdServiceItems"
        grdServiceItems.Size = New System.Drawing.Size(392, 263)
        grdServiceItems.TabIndex = 50
        grdServiceItems.Tag = "5"
        grdServiceItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ddServiceQueryType.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "QueryInfo.ServiceQueryType", True))
        ddServiceQueryType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        ddServiceQueryType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem20.DataValue = 0
        ValueListItem20.DisplayText = "Service Display Name"
        ValueListItem21.DataValue = 2
        ValueListItem21.DisplayText = "Service Name"
        ValueListItem22.DataValue = 1
        ValueListItem22.DisplayText = "Service Executable Path"
        ddServiceQueryType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem20, ValueListItem21, ValueListItem22})
        ddServiceQueryType.Location = New System.Drawing.Point(128, 8)
        ddServiceQueryType.Name = "ddServiceQueryType"
        ddServiceQueryType.Size = New System.Drawing.Size(352, 24)
        ddServiceQueryType.SyncWithCurrencyManager = False
        ddServiceQueryType.TabIndex = 44
        ddServiceQueryType.Text = "Service Display Name"
        Appearance106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance106.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        UltraLabel75.Appearance = Appearance106
        UltraLabel75.AutoSize = True
        UltraLabel75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance107.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance107.FontData.UnderlineAsString = "True"
        UltraLabel75.HotTrackAppearance = Appearance107
        UltraLabel75.Location = New System.Drawing.Point(530, 75)
        UltraLabel75.Name = "UltraLabel75"
        UltraLabel75.Size = New System.Drawing.Size(77, 17)
        UltraLabel75.TabIndex = 47
        UltraLabel75.Text = "Select All"
        UltraLabel75.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        UltraLabel59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel59.Location = New System.Drawing.Point(24, 8)
        UltraLabel59.Name = "UltraLabel59"
        UltraLabel59.Size = New System.Drawing.Size(104, 24)
        UltraLabel59.TabIndex = 42
        UltraLabel59.Text = "Query Type:"
        txtServiceInfo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.ServiceText", True))
        txtServiceInfo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtServiceInfo.Location = New System.Drawing.Point(128, 38)
        txtServiceInfo.Name = "txtServiceInfo"
        txtServiceInfo.Size = New System.Drawing.Size(512, 24)
        txtServiceInfo.TabIndex = 37
        UltraLabel64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel64.Location = New System.Drawing.Point(24, 38)
        UltraLabel64.Name = "UltraLabel64"
        UltraLabel64.Size = New System.Drawing.Size(104, 24)
        UltraLabel64.TabIndex = 36
        UltraLabel64.Text = "Service Info:"
        Appearance108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance108.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        UltraLabel69.Appearance = Appearance108
        UltraLabel69.AutoSize = True
        UltraLabel69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance109.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance109.FontData.UnderlineAsString = "True"
        UltraLabel69.HotTrackAppearance = Appearance109
        UltraLabel69.Location = New System.Drawing.Point(530, 99)
        UltraLabel69.Name = "UltraLabel69"
        UltraLabel69.Size = New System.Drawing.Size(96, 17)
        UltraLabel69.TabIndex = 48
        UltraLabel69.Text = "De-select All"
        UltraLabel69.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Panel35.Controls.Add(Me.UltraLabel68)
        Panel35.Controls.Add(Me.chkServices)
        Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Panel35.Location = New System.Drawing.Point(0, 0)
        Panel35.Name = "Panel35"
        Panel35.Size = New System.Drawing.Size(824, 80)
        Panel35.TabIndex = 52
        UltraLabel68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel68.Location = New System.Drawing.Point(24, 40)
        UltraLabel68.Name = "UltraLabel68"
        UltraLabel68.Size = New System.Drawing.Size(610, 32)
        UltraLabel68.TabIndex = 34
        UltraLabel68.Text = "Query the status of a service on the target system. Enter the Service Name, Servi" & _
            "ce Display Name (What you see in Services Manager), or the path to the Service E" & _
            "xecutable."
        Appearance110.FontData.BoldAsString = "True"
        Appearance110.FontData.SizeInPoints = 12.0!
        Appearance110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        chkServices.Appearance = Appearance110
        chkServices.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.Service", True))
        chkServices.GlyphStyle = Infragistics.Win.GlyphStyle.Vista
        chkServices.Location = New System.Drawing.Point(8, 16)
        chkServices.Name = "chkServices"
        chkServices.Size = New System.Drawing.Size(696, 20)
        chkServices.TabIndex = 51
        chkServices.Text = "Services"
        chkServices.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        UltraTabPageControl10.Controls.Add(Me.Panel29)
        UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl10.Name = "UltraTabPageControl10"
        UltraTabPageControl10.Size = New System.Drawing.Size(824, 436)
        Panel29.Controls.Add(Me.pnlComputer)
        Panel29.Controls.Add(Me.Panel36)
        Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Panel29.Location = New System.Drawing.Point(0, 0)
        Panel29.Name = "Panel29"
        Panel29.Size = New System.Drawing.Size(824, 436)
        Panel29.TabIndex = 1
        pnlComputer.Controls.Add(Me.UltraLabel61)
        pnlComputer.Controls.Add(Me.UltraLabel62)
        pnlComputer.Controls.Add(Me.grdComputerItems)
        pnlComputer.Controls.Add(Me.UltraLabel63)
        pnlComputer.Dock = System.Windows.Forms.DockStyle.Fill
        pnlComputer.Enabled = False
        pnlComputer.Location = New System.Drawing.Point(0, 80)
        pnlComputer.Name = "pnlComputer"
        pnlComputer.Size = New System.Drawing.Size(824, 356)
        pnlComputer.TabIndex = 46
        Appearance112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance112.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        UltraLabel61.Appearance = Appearance112
        UltraLabel61.AutoSize = True
        UltraLabel61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance113.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance113.FontData.UnderlineAsString = "True"
        UltraLabel61.HotTrackAppearance = Appearance113
        UltraLabel61.Location = New System.Drawing.Point(536, 40)
        UltraLabel61.Name = "UltraLabel61"
        UltraLabel61.Size = New System.Drawing.Size(96, 17)
        UltraLabel61.TabIndex = 42
        UltraLabel61.Text = "De-select All"
        UltraLabel61.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance114.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        UltraLabel62.Appearance = Appearance114
        UltraLabel62.AutoSize = True
        UltraLabel62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance115.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance115.FontData.UnderlineAsString = "True"
        UltraLabel62.HotTrackAppearance = Appearance115
        UltraLabel62.Location = New System.Drawing.Point(536, 16)
        UltraLabel62.Name = "UltraLabel62"
        UltraLabel62.Size = New System.Drawing.Size(77, 17)
        UltraLabel62.TabIndex = 41
        UltraLabel62.Text = "Select All"
        UltraLabel62.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        grdComputerItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        grdComputerItems.DataMember = "QuerySelections"
        grdComputerItems.DataSource = Me.dsRemoteInstall
        Appearance111.BackColor = System.Drawing.Color.White
        Appearance111.BorderColor = System.Drawing.Color.LightSteelBlue
        grdComputerItems.DisplayLayout.Appearance = Appearance111
        grdComputerItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn41.Header.VisiblePosition = 0
        UltraGridColumn41.MaxWidth = 20
        UltraGridColumn41.MinWidth = 20
        UltraGridColumn41.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn41.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn41.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn41.Width = 20
        UltraGridColumn42.Header.Caption = "Item"
        UltraGridColumn42.Header.VisiblePosition = 1
        UltraGridColumn42.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn42.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn42.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn42.Width = 490
        UltraGridColumn43.Header.VisiblePosition = 2
        UltraGridColumn43.Hidden = True
        UltraGridColumn43.Width = 155
        UltraGridColumn44.Header.VisiblePosition = 3
        UltraGridColumn44.Hidden = True
        UltraGridColumn44.Width = 203
        UltraGridBand36.Columns.AddRange(New Object() {UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44})
        UltraGridBand36.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand36.ScrollTipField = "ItemName"
        UltraGridBand36.UseRowLayout = True
        grdComputerItems.DisplayLayout.BandsSerializer.Add(UltraGridBand36)
        grdComputerItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        grdComputerItems.DisplayLayout.MaxColScrollRegions = 1
        grdComputerItems.DisplayLayout.MaxRowScrollRegions = 1
        grdComputerItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        grdComputerItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        grdComputerItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Appearance116.BorderColor = System.Drawing.Color.White
        grdComputerItems.DisplayLayout.Override.CellAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.White
        grdComputerItems.DisplayLayout.Override.RowAppearance = Appearance117
        grdComputerItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        grdComputerItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance118.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        grdComputerItems.DisplayLayout.Override.SelectedRowAppearance = Appearance118
        grdComputerItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        grdComputerItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        grdComputerItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook28.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        grdComputerItems.DisplayLayout.ScrollBarLook = ScrollBarLook28
        grdComputerItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        grdComputerItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        grdComputerItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        grdComputerItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdComputerItems.Location = New System.Drawing.Point(128, 8)
        grdComputerItems.Name = "grdComputerItems"
        grdComputerItems.Size = New System.Drawing.Size(392, 327)
        grdComputerItems.TabIndex = 40
        grdComputerItems.Tag = "8"
        grdComputerItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        UltraLabel63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel63.Location = New System.Drawing.Point(24, 8)
        UltraLabel63.Name = "UltraLabel63"
        UltraLabel63.Size = New System.Drawing.Size(104, 24)
        UltraLabel63.TabIndex = 39
        UltraLabel63.Text = "Query for:"
        Panel36.Controls.Add(Me.chkComputer)
        Panel36.Controls.Add(Me.UltraLabel74)
        Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Panel36.Location = New System.Drawing.Point(0, 0)
        Panel36.Name = "Panel36"
        Panel36.Size = New System.Drawing.Size(824, 80)
        Panel36.TabIndex = 45
        Appearance119.FontData.BoldAsString = "True"
        Appearance119.FontData.SizeInPoints = 12.0!
        Appearance119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        chkComputer.Appearance = Appearance119
        chkComputer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "QueryInfo.Computer", True))
        chkComputer.GlyphStyle = Infragistics.Win.GlyphStyle.Vista
        chkComputer.Location = New System.Drawing.Point(8, 16)
        chkComputer.Name = "chkComputer"
        chkComputer.Size = New System.Drawing.Size(704, 20)
        chkComputer.TabIndex = 44
        chkComputer.Text = "Computer"
        chkComputer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        UltraLabel74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel74.Location = New System.Drawing.Point(24, 40)
        UltraLabel74.Name = "UltraLabel74"
        UltraLabel74.Size = New System.Drawing.Size(610, 32)
        UltraLabel74.TabIndex = 34
        UltraLabel74.Text = "Retrieve information about the target computer systems. Some of this information " & _
            "may only be available if entered at the time of computer installation."
        UltraTabPageControl11.Controls.Add(Me.Panel30)
        UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl11.Name = "UltraTabPageControl11"
        UltraTabPageControl11.Size = New System.Drawing.Size(824, 436)
        Panel30.Controls.Add(Me.pnlOS)
        Panel30.Controls.Add(Me.Panel37)
        Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Panel30.Location = New System.Drawing.Point(0, 0)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(824, 436)
        Panel30.TabIndex = 2
        pnlOS.Controls.Add(Me.UltraLabel77)
        pnlOS.Controls.Add(Me.UltraLabel78)
        pnlOS.Controls.Add(Me.grdOSItems)
        pnlOS.Controls.Add(Me.UltraLabel79)
        pnlOS.Dock = System.Windows.Forms.DockStyle.Fill
        pnlOS.Enabled = False
        pnlOS.Location = New System.Drawing.Point(0, 80)
        pnlOS.Name = "pnlOS"
        pnlOS.Size = New System.Drawing.Size(824, 356)
        pnlOS.TabIndex = 46
        Appearance120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance120.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        UltraLabel77.Appearance = Appearance120
        UltraLabel77.AutoSize = True
        UltraLabel77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance121.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance121.FontData.UnderlineAsString = "True"
        UltraLabel77.HotTrackAppearance = Appearance121
        UltraLabel77.Location = New System.Drawing.Point(536, 40)
        UltraLabel77.Name = "UltraLabel77"
        UltraLabel77.Size = New System.Drawing.Size(96, 17)
        UltraLabel77.TabIndex = 42
        UltraLabel77.Text = "De-select All"
        UltraLabel77.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance122.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        UltraLabel78.Appearance = Appearance122
        UltraLabel78.AutoSize = True
        UltraLabel78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance123.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance123.FontData.UnderlineAsString = "True"
        UltraLabel78.HotTrackAppearance = Appearance123
        UltraLabel78.Location = New System.Drawing.Point(536, 16)
        UltraLabel78.Name = "UltraLabel78"
        UltraLabel78.Size = New System.Drawing.Size(77, 17)
        UltraLabel78.TabIndex = 41
        UltraLabel78.Text = "Select All"
        UltraLabel78.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        grdOSItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        grdOSItems.DataMember = "QuerySelections"
        grdOSItems.DataSource = Me.dsRemoteInstall
        Appearance124.BackColor = System.Drawing.Color.White
        Appearance124.BorderColor = System.Drawing.Color.LightSteelBlue
        grdOSItems.DisplayLayout.Appearance = Appearance124
        grdOSItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn45.Header.VisiblePosition = 0
        UltraGridColumn45.MaxWidth = 20
        UltraGridColumn45.MinWidth = 20
        UltraGridColumn45.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn45.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(44, 23)
        UltraGridColumn45.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(44, 23)
        UltraGridColumn45.Width = 20
        UltraGridColumn46.Header.Caption = "Item"
        UltraGridColumn46.Header.VisiblePosition = 1
        UltraGridColumn46.RowLayoutColumnInfo.LabelSpan = 0
        UltraGridColumn46.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(347, 23)
        UltraGridColumn46.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(347, 23)
        UltraGridColumn46.Width = 490
        UltraGridColumn47.Header.VisiblePosition = 2
        UltraGridColumn47.Hidden = True
        UltraGridColumn47.Width = 155
        UltraGridColumn48.Header.VisiblePosition = 3
        UltraGridColumn48.Hidden = True
        UltraGridColumn48.Width = 203
        UltraGridBand37.Columns.AddRange(New Object() {UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48})
        UltraGridBand37.RowLayoutLabelStyle = Infragistics.Win.UltraWinGrid.RowLayoutLabelStyle.WithCellData
        UltraGridBand37.ScrollTipField = "ItemName"
        UltraGridBand37.UseRowLayout = True
        grdOSItems.DisplayLayout.BandsSerializer.Add(UltraGridBand37)
        grdOSItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        grdOSItems.DisplayLayout.MaxColScrollRegions = 1
        grdOSItems.DisplayLayout.MaxRowScrollRegions = 1
        grdOSItems.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        grdOSItems.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        grdOSItems.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Appearance125.BorderColor = System.Drawing.Color.White
        grdOSItems.DisplayLayout.Override.CellAppearance = Appearance125
        Appearance126.BorderColor = System.Drawing.Color.White
        grdOSItems.DisplayLayout.Override.RowAppearance = Appearance126
        grdOSItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        grdOSItems.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance127.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(220, Byte), Integer))
        grdOSItems.DisplayLayout.Override.SelectedRowAppearance = Appearance127
        grdOSItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        grdOSItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        grdOSItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        ScrollBarLook29.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        grdOSItems.DisplayLayout.ScrollBarLook = ScrollBarLook29
        grdOSItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        grdOSItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        grdOSItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        grdOSItems.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdOSItems.Location = New System.Drawing.Point(128, 8)
        grdOSItems.Name = "grdOSItems"
        grdOSItems.Size = New System.Drawing.Size(392, 327)
        grdOSItems.TabIndex = 40
        grdOSItems.Tag = "3"
        grdOSItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        UltraLabel79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel79.Location = New System.Drawing.Point(24, 8)
        UltraLabel79.Name = "UltraLabel79"
        UltraLabel79.Size = New System.Drawing.Size(104, 24)
        UltraLabel79.TabIndex = 39
    End Sub

#End Region

End Class
