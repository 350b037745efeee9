Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("bgWorkerThread")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Progress", 0)
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        '
        'UltraLabel58
        '
        Me.UltraLabel58.TabIndex = 32
        Me.UltraLabel58.Text = "Scheduled Time:"
        '
        'lblDeploymentInstances
        '
        Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblDeploymentInstances.Appearance = Appearance54
        Me.lblDeploymentInstances.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeploymentInstances.Location = New System.Drawing.Point(192, 164)
        Me.lblDeploymentInstances.Name = "lblDeploymentInstances"
        Me.lblDeploymentInstances.Size = New System.Drawing.Size(496, 23)
        Me.lblDeploymentInstances.TabIndex = 31
        '
        'UltraLabel53
        '
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel53.Appearance = Appearance55
        Me.UltraLabel53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(24, 164)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel53.TabIndex = 30
        Me.UltraLabel53.Text = "Deployment Instances:"
        '
        'btnBeginDeployment
        '
        Me.btnBeginDeployment.AutoSize = True
        Me.btnBeginDeployment.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBeginDeployment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginDeployment.Location = New System.Drawing.Point(24, 280)
        Me.btnBeginDeployment.Name = "btnBeginDeployment"
        Me.btnBeginDeployment.Size = New System.Drawing.Size(124, 27)
        Me.btnBeginDeployment.TabIndex = 29
        Me.btnBeginDeployment.Text = "Begin Deployment"
        '
        'lblTotalTargets
        '
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblTotalTargets.Appearance = Appearance56
        Me.lblTotalTargets.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTargets.Location = New System.Drawing.Point(192, 139)
        Me.lblTotalTargets.Name = "lblTotalTargets"
        Me.lblTotalTargets.Size = New System.Drawing.Size(496, 23)
        Me.lblTotalTargets.TabIndex = 28
        '
        'lblInstallCommand
        '
        Appearance57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblInstallCommand.Appearance = Appearance57
        Me.lblInstallCommand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstallCommand.Location = New System.Drawing.Point(192, 89)
        Me.lblInstallCommand.Name = "lblInstallCommand"
        Me.lblInstallCommand.Size = New System.Drawing.Size(496, 23)
        Me.lblInstallCommand.TabIndex = 27
        '
        'lblCopyToTarget
        '
        Appearance58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblCopyToTarget.Appearance = Appearance58
        Me.lblCopyToTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyToTarget.Location = New System.Drawing.Point(192, 114)
        Me.lblCopyToTarget.Name = "lblCopyToTarget"
        Me.lblCopyToTarget.Size = New System.Drawing.Size(496, 23)
        Me.lblCopyToTarget.TabIndex = 26
        '
        'lblInstallPackage
        '
        Appearance59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblInstallPackage.Appearance = Appearance59
        Me.lblInstallPackage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstallPackage.Location = New System.Drawing.Point(192, 64)
        Me.lblInstallPackage.Name = "lblInstallPackage"
        Me.lblInstallPackage.Size = New System.Drawing.Size(496, 23)
        Me.lblInstallPackage.TabIndex = 25
        '
        'UltraLabel52
        '
        Appearance60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel52.Appearance = Appearance60
        Me.UltraLabel52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel52.Location = New System.Drawing.Point(24, 139)
        Me.UltraLabel52.Name = "UltraLabel52"
        Me.UltraLabel52.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel52.TabIndex = 24
        Me.UltraLabel52.Text = "Total Target Computers:"
        '
        'UltraLabel51
        '
        Appearance61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel51.Appearance = Appearance61
        Me.UltraLabel51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(24, 89)
        Me.UltraLabel51.Name = "UltraLabel51"
        Me.UltraLabel51.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel51.TabIndex = 23
        Me.UltraLabel51.Text = "Installation Command:"
        '
        'UltraLabel50
        '
        Appearance62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel50.Appearance = Appearance62
        Me.UltraLabel50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel50.Location = New System.Drawing.Point(24, 114)
        Me.UltraLabel50.Name = "UltraLabel50"
        Me.UltraLabel50.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel50.TabIndex = 22
        Me.UltraLabel50.Text = "Copy Install to Target:"
        '
        'UltraLabel54
        '
        Appearance64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel54.Appearance = Appearance64
        Me.UltraLabel54.AutoSize = True
        Me.UltraLabel54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(195, 20)
        Me.UltraLabel54.TabIndex = 21
        Me.UltraLabel54.Text = "Deployment Information"
        '
        'UltraLabel55
        '
        Appearance65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel55.Appearance = Appearance65
        Me.UltraLabel55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel55.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel55.Name = "UltraLabel55"
        Me.UltraLabel55.Size = New System.Drawing.Size(610, 16)
        Me.UltraLabel55.TabIndex = 13
        Me.UltraLabel55.Text = "Review this information before deploying the installation."
        '
        'UltraLabel56
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel56.Appearance = Appearance6
        Me.UltraLabel56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel56.Location = New System.Drawing.Point(24, 64)
        Me.UltraLabel56.Name = "UltraLabel56"
        Me.UltraLabel56.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel56.TabIndex = 7
        Me.UltraLabel56.Text = "Install Package:"
        '
        'pnlDeployProgress
        '
        Me.pnlDeployProgress.AutoScroll = True
        Me.pnlDeployProgress.Controls.Add(Me.Panel20)
        Me.pnlDeployProgress.Controls.Add(Me.Panel22)
        Me.pnlDeployProgress.Controls.Add(Me.Panel21)
        Me.pnlDeployProgress.Location = New System.Drawing.Point(16, 81)
        Me.pnlDeployProgress.Name = "pnlDeployProgress"
        Me.pnlDeployProgress.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.pnlDeployProgress.Size = New System.Drawing.Size(748, 140)
        Me.pnlDeployProgress.TabIndex = 13
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.grdDeployProgress)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 40)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(12, 0, 24, 0)
        Me.Panel20.Size = New System.Drawing.Size(500, 84)
        Me.Panel20.TabIndex = 34
        '
        'grdDeployProgress
        '
        Me.grdDeployProgress.DataMember = "Targets"
        Me.grdDeployProgress.DataSource = Me.dsRemoteInstall
        Me.grdDeployProgress.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Appearance = Appearance7
        Me.grdDeployProgress.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn63.Header.VisiblePosition = 0
        UltraGridColumn63.Hidden = True
        UltraGridColumn20.Header.Caption = "Target Name"
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridColumn20.MinWidth = 180
        UltraGridColumn20.Width = 232
        UltraGridColumn21.Header.Caption = "Action"
        UltraGridColumn21.Header.VisiblePosition = 2
        UltraGridColumn21.Width = 82
        UltraGridColumn22.Header.Caption = "Status"
        UltraGridColumn22.Header.VisiblePosition = 3
        UltraGridColumn22.Width = 131
        UltraGridColumn1.Header.VisiblePosition = 4
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 100
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance29
        UltraGridColumn2.DataType = GetType(Integer)
        UltraGridColumn2.DefaultCellValue = 0
        UltraGridColumn2.Header.VisiblePosition = 5
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 93
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn63, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn1, UltraGridColumn2})
        Me.grdDeployProgress.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdDeployProgress.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdDeployProgress.DisplayLayout.MaxColScrollRegions = 1
        Me.grdDeployProgress.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.White
        Me.grdDeployProgress.DisplayLayout.Override.AddRowAppearance = Appearance8
        Me.grdDeployProgress.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdDeployProgress.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdDeployProgress.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.grdDeployProgress.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.grdDeployProgress.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdDeployProgress.DisplayLayout.Override.CellPadding = 3
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance10.TextHAlignAsString = "Left"
        Me.grdDeployProgress.DisplayLayout.Override.HeaderAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.LightGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextVAlignAsString = "Middle"
        Me.grdDeployProgress.DisplayLayout.Override.RowAppearance = Appearance11
        Me.grdDeployProgress.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.Black
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.grdDeployProgress.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDeployProgress.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.grdDeployProgress.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.grdDeployProgress.DisplayLayout.ScrollBarLook = ScrollBarLook
        Me.grdDeployProgress.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdDeployProgress.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdDeployProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDeployProgress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDeployProgress.Location = New System.Drawing.Point(12, 0)
        Me.grdDeployProgress.Name = "grdDeployProgress"
        Me.grdDeployProgress.Size = New System.Drawing.Size(464, 84)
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
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel22.Location = New System.Drawing.Point(500, 40)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(248, 84)
        Me.Panel22.TabIndex = 36
        '
        'lblViewLog
        '
        Me.lblViewLog.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance14.Image = CType(resources.GetObject("Appearance109.Image"), Object)
        Me.lblViewLog.Appearance = Appearance14
        Me.lblViewLog.AutoSize = True
        Me.lblViewLog.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance15.FontData.UnderlineAsString = "True"
        Me.lblViewLog.HotTrackAppearance = Appearance15
        Me.lblViewLog.Location = New System.Drawing.Point(0, 28)
        Me.lblViewLog.Name = "lblViewLog"
        Me.lblViewLog.Size = New System.Drawing.Size(101, 17)
        Me.lblViewLog.TabIndex = 34
        Me.lblViewLog.Text = "View Log File"
        Me.lblViewLog.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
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
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel60.Appearance = Appearance16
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
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance17.Image = CType(resources.GetObject("Appearance112.Image"), Object)
        Me.UltraLabel45.Appearance = Appearance17
        Me.UltraLabel45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance18.FontData.UnderlineAsString = "True"
        Me.UltraLabel45.HotTrackAppearance = Appearance18
        Me.UltraLabel45.Location = New System.Drawing.Point(0, 60)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel45.TabIndex = 30
        Me.UltraLabel45.Text = "Export to Excel"
        Me.UltraLabel45.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'progDeploy
        '
        Me.progDeploy.Location = New System.Drawing.Point(0, 184)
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
        Me.Panel21.Size = New System.Drawing.Size(748, 40)
        Me.Panel21.TabIndex = 35
        '
        'lblDeploymentProgress
        '
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.lblDeploymentProgress.Appearance = Appearance19
        Me.lblDeploymentProgress.AutoSize = True
        Me.lblDeploymentProgress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeploymentProgress.Location = New System.Drawing.Point(8, 8)
        Me.lblDeploymentProgress.Name = "lblDeploymentProgress"
        Me.lblDeploymentProgress.Size = New System.Drawing.Size(209, 20)
        Me.lblDeploymentProgress.TabIndex = 21
        Me.lblDeploymentProgress.Text = "Deployment In Progress..."
        '
        'pnlCountDown
        '
        Me.pnlCountDown.AutoScroll = True
        Me.pnlCountDown.Controls.Add(Me.btnCancelDeployment)
        Me.pnlCountDown.Controls.Add(Me.lblCountDown)
        Me.pnlCountDown.Controls.Add(Me.UltraLabel46)
        Me.pnlCountDown.Controls.Add(Me.lblScheduledTime2)
        Me.pnlCountDown.Controls.Add(Me.btnStartNow)
        Me.pnlCountDown.Controls.Add(Me.UltraLabel71)
        Me.pnlCountDown.Controls.Add(Me.UltraLabel72)
        Me.pnlCountDown.Controls.Add(Me.UltraLabel73)
        Me.pnlCountDown.Location = New System.Drawing.Point(14, 241)
        Me.pnlCountDown.Name = "pnlCountDown"
        Me.pnlCountDown.Size = New System.Drawing.Size(716, 163)
        Me.pnlCountDown.TabIndex = 14
        '
        'btnCancelDeployment
        '
        Me.btnCancelDeployment.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnCancelDeployment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelDeployment.Location = New System.Drawing.Point(184, 168)
        Me.btnCancelDeployment.Name = "btnCancelDeployment"
        Me.btnCancelDeployment.Size = New System.Drawing.Size(74, 27)
        Me.btnCancelDeployment.TabIndex = 33
        Me.btnCancelDeployment.Text = "Cancel"
        '
        'lblCountDown
        '
        Appearance20.ForeColor = System.Drawing.Color.DimGray
        Me.lblCountDown.Appearance = Appearance20
        Me.lblCountDown.AutoSize = True
        Me.lblCountDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountDown.Location = New System.Drawing.Point(149, 101)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(92, 27)
        Me.lblCountDown.TabIndex = 32
        Me.lblCountDown.Text = "00:00:00"
        '
        'UltraLabel46
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel46.Appearance = Appearance21
        Me.UltraLabel46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel46.Location = New System.Drawing.Point(24, 104)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(120, 23)
        Me.UltraLabel46.TabIndex = 31
        Me.UltraLabel46.Text = "Time Remaining:"
        '
        'lblScheduledTime2
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblScheduledTime2.Appearance = Appearance22
        Me.lblScheduledTime2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduledTime2.Location = New System.Drawing.Point(152, 64)
        Me.lblScheduledTime2.Name = "lblScheduledTime2"
        Me.lblScheduledTime2.Size = New System.Drawing.Size(355, 23)
        Me.lblScheduledTime2.TabIndex = 30
        '
        'btnStartNow
        '
        Me.btnStartNow.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnStartNow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartNow.Location = New System.Drawing.Point(24, 168)
        Me.btnStartNow.Name = "btnStartNow"
        Me.btnStartNow.Size = New System.Drawing.Size(74, 27)
        Me.btnStartNow.TabIndex = 29
        Me.btnStartNow.Text = "Start Now"
        '
        'UltraLabel71
        '
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel71.Appearance = Appearance23
        Me.UltraLabel71.AutoSize = True
        Me.UltraLabel71.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel71.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel71.Name = "UltraLabel71"
        Me.UltraLabel71.Size = New System.Drawing.Size(188, 20)
        Me.UltraLabel71.TabIndex = 21
        Me.UltraLabel71.Text = "Deployment Scheduled"
        '
        'UltraLabel72
        '
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel72.Appearance = Appearance24
        Me.UltraLabel72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel72.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel72.Name = "UltraLabel72"
        Me.UltraLabel72.Size = New System.Drawing.Size(610, 16)
        Me.UltraLabel72.TabIndex = 13
        Me.UltraLabel72.Text = "This deployment is scheduled and will begin automatically at the time listed belo" & _
            "w."
        '
        'UltraLabel73
        '
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel73.Appearance = Appearance25
        Me.UltraLabel73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel73.Location = New System.Drawing.Point(24, 64)
        Me.UltraLabel73.Name = "UltraLabel73"
        Me.UltraLabel73.Size = New System.Drawing.Size(120, 23)
        Me.UltraLabel73.TabIndex = 7
        Me.UltraLabel73.Text = "Scheduled Time:"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.UltraLabel44)
        Me.Panel17.Controls.Add(Me.UltraLabel48)
        Me.Panel17.Controls.Add(Me.UltraLabel49)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(780, 64)
        Me.Panel17.TabIndex = 10
        '
        'UltraLabel44
        '
        Me.UltraLabel44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel44.Appearance = Appearance26
        Me.UltraLabel44.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel44.TabIndex = 4
        '
        'UltraLabel48
        '
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel48.Appearance = Appearance27
        Me.UltraLabel48.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel48.TabIndex = 2
        Me.UltraLabel48.Text = "Ready to Deploy"
        '
        'UltraLabel49
        '
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel49.Appearance = Appearance28
        Me.UltraLabel49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel49.TabIndex = 3
        Me.UltraLabel49.Text = "Deploy the install to the target computers and view their progress."
        '
        'TabCon1
        '
        Me.TabCon1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.TabCon1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCon1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCon1.Location = New System.Drawing.Point(0, 0)
        Me.TabCon1.Name = "TabCon1"
        Me.TabCon1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel18, Me.UltraGroupBox1})
        Me.TabCon1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCon1.Size = New System.Drawing.Size(782, 650)
        Me.TabCon1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabCon1.TabIndex = 1
        Me.TabCon1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab13.Key = "Start"
        UltraTab13.TabPage = Me.UltraTabPageControl1
        UltraTab13.Text = "Start"
        UltraTab14.Key = "Install Package"
        UltraTab14.TabPage = Me.UltraTabPageControl5
        UltraTab14.Text = "Install Package"
        UltraTab15.Key = "Target Systems"
        UltraTab15.TabPage = Me.UltraTabPageControl2
        UltraTab15.Text = "Target Systems"
        UltraTab16.Key = "Credentials"
        UltraTab16.TabPage = Me.UltraTabPageControl6
        UltraTab16.Text = "Credentials"
        UltraTab17.Key = "Deployment Options"
        UltraTab17.TabPage = Me.UltraTabPageControl3
        UltraTab17.Text = "Deployment Options"
        UltraTab18.Key = "Finish"
        UltraTab18.TabPage = Me.UltraTabPageControl4
        UltraTab18.Text = "Finish"
        Me.TabCon1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab17, UltraTab18})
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
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(780, 608)
        '
        'tmrHideProg
        '
        Me.tmrHideProg.Interval = 2000
        '
        'ofdInstallFile
        '
        Me.ofdInstallFile.Filter = "Executable Files (*.exe,*.msi,*.bat,*.cmd,*.vbs)|*.exe;*.msi;*.bat;*.cmd;*.vbs|Al" & _
            "l files (*.*)|*.*"
        Me.ofdInstallFile.Title = "Select Installation Package File"

    End Sub

End Class
