Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log File")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Saved Items...")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log File")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Saved Items...")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help Menu")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("De-Activate Product Key")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Help")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Help")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("De-Activate Product Key")
        Me.TabCon1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.TabCon1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCon1.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCon1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCon1.Location = New System.Drawing.Point(0, 0)
        Me.TabCon1.Name = "TabCon1"
        Me.TabCon1.ScrollButtonStyle = CType(18, Infragistics.Win.UIElementButtonStyle)
        Me.TabCon1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraGroupBox1, Me.Panel4})
        Me.TabCon1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCon1.Size = New System.Drawing.Size(844, 574)
        Me.TabCon1.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabCon1.TabIndex = 2
        Me.TabCon1.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        UltraTab1.Key = "Start"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Start"
        UltraTab2.Key = "Target Systems"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Target Systems"
        UltraTab4.Key = "Query Information"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Query Information"
        UltraTab6.Key = "Credentials"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Credentials"
        UltraTab5.Key = "Query Options"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Query Options"
        UltraTab3.Key = "Finish"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Finish"
        Me.TabCon1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab4, UltraTab6, UltraTab5, UltraTab3})
        Me.TabCon1.TabSize = New System.Drawing.Size(0, 40)
        Me.TabCon1.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel4)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(842, 532)
        '
        'sfdExcel
        '
        Me.sfdExcel.DefaultExt = "xls"
        Me.sfdExcel.Filter = "Excel files (*.xls)|*.xls"
        Me.sfdExcel.Title = "Export to Excel"
        '
        'tmrHideProg
        '
        Me.tmrHideProg.Interval = 2000
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ofdInstallFile
        '
        Me.ofdInstallFile.Filter = "Executable Files (*.exe,*.bat,*.cmd,*.vbs)|*.exe;*.bat;*.cmd;*.vbs|All files (*.*" & _
            ")|*.*"
        Me.ofdInstallFile.Title = "Select Installation Package File"
        '
        'dsResults
        '
        Me.dsResults.DataSetName = "dsResults"
        Me.dsResults.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsResults.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.DataTable2.TableName = "Results"
        '
        'DataColumn6
        '
        Me.DataColumn6.AllowDBNull = False
        Me.DataColumn6.AutoIncrement = True
        Me.DataColumn6.ColumnName = "ResultID"
        Me.DataColumn6.DataType = GetType(Integer)
        Me.DataColumn6.ReadOnly = True
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Target Name"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Status"
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 574)
        Me._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbm1
        '
        'tbm1
        '
        Me.tbm1.DesignerFlags = 1
        Me.tbm1.DockWithinContainer = Me
        Me.tbm1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.tbm1.ShowFullMenusDelay = 500
        PopupMenuTool1.SharedProps.Caption = "Options"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool6})
        ButtonTool7.SharedProps.Caption = "Log File"
        ButtonTool8.SharedProps.Caption = "Saved Items..."
        PopupMenuTool2.SharedProps.Caption = "Help Menu"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool2})
        ButtonTool11.SharedProps.Caption = "Launch Help"
        ButtonTool9.SharedProps.Caption = "De-Activate Product Key"
        Me.tbm1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool7, ButtonTool8, PopupMenuTool2, ButtonTool11, ButtonTool9})
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(844, 0)
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 574)
        Me._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbm1
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(844, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbm1
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 574)
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(844, 0)
        Me._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbm1
        '
        'sfdLogFile
        '
        Me.sfdLogFile.DefaultExt = "log"
        Me.sfdLogFile.FileName = "RIU Deployment Log.log"
        Me.sfdLogFile.Filter = "Log files (*.log)|*.log"
        Me.sfdLogFile.OverwritePrompt = False
        Me.sfdLogFile.Title = "Log file location"
        '
        'tmrQueue
        '
        Me.tmrQueue.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(844, 574)
        Me.Controls.Add(Me.TabCon1)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remote System Query Utility Trial - 2008.3 - Contoso Labs"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.pnlFileSystem.ResumeLayout(False)
        Me.pnlFileSystem.PerformLayout()
        CType(Me.grdFileItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRemoteInstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Targets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuerySelections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFile.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.pnlRegistry.ResumeLayout(False)
        Me.pnlRegistry.PerformLayout()
        CType(Me.ddValueType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKeyPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddRegistryHive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.pnlServices.ResumeLayout(False)
        Me.pnlServices.PerformLayout()
        CType(Me.grdServiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddServiceQueryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.pnlComputer.ResumeLayout(False)
        Me.pnlComputer.PerformLayout()
        CType(Me.grdComputerItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.pnlOS.ResumeLayout(False)
        Me.pnlOS.PerformLayout()
        CType(Me.grdOSItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.pnlNetwork.ResumeLayout(False)
        Me.pnlNetwork.PerformLayout()
        CType(Me.grdNetworkItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel45.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.pnlPrinters.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        CType(Me.grdPrinterItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPrinterName.ResumeLayout(False)
        Me.pnlPrinterName.PerformLayout()
        CType(Me.txtPrinterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        CType(Me.ddPrinterQueryType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.pnlReadTextFile.ResumeLayout(False)
        Me.pnlReadTextFile.PerformLayout()
        CType(Me.ddReturnLineType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextToFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileToRead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel44.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.pnlSave.ResumeLayout(False)
        Me.pnlSave.PerformLayout()
        CType(Me.ddSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLoad.ResumeLayout(False)
        Me.pnlLoad.PerformLayout()
        CType(Me.ddLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogFile.ResumeLayout(False)
        Me.pnlLogFile.PerformLayout()
        CType(Me.txtLogFileLoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolBar.ResumeLayout(False)
        Me.pnlToolBar.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBottomControls.ResumeLayout(False)
        Me.gbBottomControls.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        CType(Me.grdTargetList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.optAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCredentials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCredentials.ResumeLayout(False)
        Me.grpCredentials.PerformLayout()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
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
        CType(Me.dsQuerySelections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCon1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.dsResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
