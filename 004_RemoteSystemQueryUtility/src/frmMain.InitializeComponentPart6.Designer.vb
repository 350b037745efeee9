Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook7 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataBand1 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("QueryInfo")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("File")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FileToQuery")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Registry")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("RegHive")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("RegPath")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("RegKey")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Service")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ServiceQueryType")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ServiceText")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Computer")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("OS")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Network")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Printer")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrinterQueryType")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrinterText")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Other")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FileToQueryPath")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("TextToFind")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FindType")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MatchCase")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Collect")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ItemName")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ItemPropertyName")
        Dim UltraDataColumn24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Win32Object")
        Me.grdDeployProgress.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdDeployProgress.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.grdDeployProgress.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.grdDeployProgress.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Me.grdDeployProgress.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdDeployProgress.DisplayLayout.Override.CellPadding = 3
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance46.TextHAlignAsString = "Left"
        Me.grdDeployProgress.DisplayLayout.Override.HeaderAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.LightGray
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.TextVAlignAsString = "Middle"
        Me.grdDeployProgress.DisplayLayout.Override.RowAppearance = Appearance47
        Me.grdDeployProgress.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance48.BorderColor = System.Drawing.Color.Black
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.grdDeployProgress.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance49.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance49.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Override.TemplateAddRowAppearance = Appearance49
        Me.grdDeployProgress.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook7.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.grdDeployProgress.DisplayLayout.ScrollBarLook = ScrollBarLook7
        Me.grdDeployProgress.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdDeployProgress.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdDeployProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDeployProgress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDeployProgress.Location = New System.Drawing.Point(12, 0)
        Me.grdDeployProgress.Name = "grdDeployProgress"
        Me.grdDeployProgress.Size = New System.Drawing.Size(464, 160)
        Me.grdDeployProgress.TabIndex = 26
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.lblViewLog)
        Me.Panel22.Controls.Add(Me.progOverall)
        Me.Panel22.Controls.Add(Me.UltraLabel60)
        Me.Panel22.Controls.Add(Me.pnlDeploymentProgActions)
        Me.Panel22.Controls.Add(Me.UltraLabel45)
        Me.Panel22.Controls.Add(Me.progDeploy)
        Me.Panel22.Controls.Add(Me.btnViewResults)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel22.Location = New System.Drawing.Point(500, 40)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(248, 160)
        Me.Panel22.TabIndex = 36
        '
        'lblViewLog
        '
        Me.lblViewLog.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Appearance137.Image = CType(resources.GetObject("Appearance137.Image"), Object)
        Me.lblViewLog.Appearance = Appearance137
        Me.lblViewLog.AutoSize = True
        Me.lblViewLog.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance138.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance138.FontData.UnderlineAsString = "True"
        Me.lblViewLog.HotTrackAppearance = Appearance138
        Me.lblViewLog.Location = New System.Drawing.Point(0, 104)
        Me.lblViewLog.Name = "lblViewLog"
        Me.lblViewLog.Size = New System.Drawing.Size(101, 17)
        Me.lblViewLog.TabIndex = 34
        Me.lblViewLog.Text = "View Log File"
        Me.lblViewLog.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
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
        Appearance139.Image = CType(resources.GetObject("Appearance139.Image"), Object)
        Me.UltraLabel45.Appearance = Appearance139
        Me.UltraLabel45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance34.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance34.FontData.UnderlineAsString = "True"
        Me.UltraLabel45.HotTrackAppearance = Appearance34
        Me.UltraLabel45.Location = New System.Drawing.Point(0, 136)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel45.TabIndex = 30
        Me.UltraLabel45.Text = "Export to Excel"
        Me.UltraLabel45.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'progDeploy
        '
        Me.progDeploy.Location = New System.Drawing.Point(128, 56)
        Me.progDeploy.Name = "progDeploy"
        Me.progDeploy.Size = New System.Drawing.Size(112, 23)
        Me.progDeploy.TabIndex = 27
        Me.progDeploy.Text = "[Formatted]"
        Me.progDeploy.Visible = False
        '
        'btnViewResults
        '
        Me.btnViewResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewResults.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnViewResults.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewResults.Location = New System.Drawing.Point(8, 160)
        Me.btnViewResults.Name = "btnViewResults"
        Me.btnViewResults.Size = New System.Drawing.Size(128, 23)
        Me.btnViewResults.TabIndex = 35
        Me.btnViewResults.Text = "View Results"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.lblDeploymentProgress)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(748, 40)
        Me.Panel21.TabIndex = 35
        '
        'lblDeploymentProgress
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.lblDeploymentProgress.Appearance = Appearance6
        Me.lblDeploymentProgress.AutoSize = True
        Me.lblDeploymentProgress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeploymentProgress.Location = New System.Drawing.Point(8, 8)
        Me.lblDeploymentProgress.Name = "lblDeploymentProgress"
        Me.lblDeploymentProgress.Size = New System.Drawing.Size(162, 20)
        Me.lblDeploymentProgress.TabIndex = 21
        Me.lblDeploymentProgress.Text = "Query In Progress..."
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.UltraLabel44)
        Me.Panel17.Controls.Add(Me.UltraLabel48)
        Me.Panel17.Controls.Add(Me.UltraLabel49)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(842, 64)
        Me.Panel17.TabIndex = 10
        '
        'UltraLabel44
        '
        Me.UltraLabel44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel44.Appearance = Appearance8
        Me.UltraLabel44.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel44.TabIndex = 4
        '
        'UltraLabel48
        '
        Me.UltraLabel48.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel48.TabIndex = 2
        Me.UltraLabel48.Text = "Ready to Query"
        '
        'UltraLabel49
        '
        Me.UltraLabel49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel49.TabIndex = 3
        Me.UltraLabel49.Text = "Begin the query on the target systems and view the results."
        '
        'UltraDataColumn1
        '
        UltraDataColumn1.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn1.DataType = GetType(Boolean)
        UltraDataColumn1.DefaultValue = False
        '
        'UltraDataColumn2
        '
        UltraDataColumn2.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn2.DataType = GetType(Boolean)
        UltraDataColumn2.DefaultValue = False
        '
        'UltraDataColumn6
        '
        UltraDataColumn6.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn6.DataType = GetType(Boolean)
        UltraDataColumn6.DefaultValue = False
        '
        'UltraDataColumn9
        '
        UltraDataColumn9.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn9.DataType = GetType(Boolean)
        UltraDataColumn9.DefaultValue = False
        '
        'UltraDataColumn10
        '
        UltraDataColumn10.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn10.DataType = GetType(Boolean)
        UltraDataColumn10.DefaultValue = False
        '
        'UltraDataColumn11
        '
        UltraDataColumn11.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn11.DataType = GetType(Boolean)
        UltraDataColumn11.DefaultValue = False
        '
        'UltraDataColumn12
        '
        UltraDataColumn12.AllowDBNull = Infragistics.Win.DefaultableBoolean.False
        UltraDataColumn12.DataType = GetType(Boolean)
        UltraDataColumn12.DefaultValue = False
        '
        'UltraDataColumn14
        '
        UltraDataColumn14.AllowDBNull = Infragistics.Win.DefaultableBoolean.True
        UltraDataColumn14.DataType = GetType(Boolean)
        UltraDataColumn14.DefaultValue = False
        UltraDataBand1.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn13, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn16, UltraDataColumn17, UltraDataColumn14, UltraDataColumn15, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20})
        Me.dsQuerySelections.Band.ChildBands.AddRange(New Object() {UltraDataBand1})
        '
        'UltraDataColumn21
        '
        UltraDataColumn21.DataType = GetType(Boolean)
        Me.dsQuerySelections.Band.Columns.AddRange(New Object() {UltraDataColumn21, UltraDataColumn22, UltraDataColumn23, UltraDataColumn24})

    End Sub

#End Region

End Class
