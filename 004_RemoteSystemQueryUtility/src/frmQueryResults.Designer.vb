<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQueryResults
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel48 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel49 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grdResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel45 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer 

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQueryResults))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grdResults = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.Panel17.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.UltraLabel45)
        Me.Panel17.Controls.Add(Me.UltraLabel44)
        Me.Panel17.Controls.Add(Me.UltraLabel48)
        Me.Panel17.Controls.Add(Me.UltraLabel49)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(768, 64)
        Me.Panel17.TabIndex = 11
        '
        'UltraLabel45
        '
        Me.UltraLabel45.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(182, Byte), Integer))
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.UltraLabel45.Appearance = Appearance1
        Me.UltraLabel45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance2.FontData.UnderlineAsString = "True"
        Me.UltraLabel45.HotTrackAppearance = Appearance2
        Me.UltraLabel45.Location = New System.Drawing.Point(624, 32)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel45.TabIndex = 31
        Me.UltraLabel45.Text = "Export to Excel"
        Me.UltraLabel45.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel44
        '
        Me.UltraLabel44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraLabel44.Appearance = Appearance7
        Me.UltraLabel44.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(725, 1)
        Me.UltraLabel44.TabIndex = 4
        '
        'UltraLabel48
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.UltraLabel48.Appearance = Appearance3
        Me.UltraLabel48.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel48.TabIndex = 2
        Me.UltraLabel48.Text = "Query Results"
        '
        'UltraLabel49
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.UltraLabel49.Appearance = Appearance4
        Me.UltraLabel49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(592, 23)
        Me.UltraLabel49.TabIndex = 3
        Me.UltraLabel49.Text = "View the query results as they are returned. Export the results to Excel once the " & _
            "query is complete."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grdResults)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(768, 518)
        Me.Panel1.TabIndex = 12
        '
        'grdResults
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdResults.DisplayLayout.Appearance = Appearance5
        Me.grdResults.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.grdResults.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdResults.DisplayLayout.MaxColScrollRegions = 1
        Me.grdResults.DisplayLayout.MaxRowScrollRegions = 1
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.grdResults.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grdResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResults.Location = New System.Drawing.Point(8, 8)
        Me.grdResults.Name = "grdResults"
        Me.grdResults.Size = New System.Drawing.Size(752, 502)
        Me.grdResults.TabIndex = 0
        '
        'sfdExcel
        '
        Me.sfdExcel.DefaultExt = "xls"
        Me.sfdExcel.Filter = "Excel files (*.xls)|*.xls"
        Me.sfdExcel.Title = "Export to Excel"
        '
        'frmQueryResults
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(768, 582)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel17)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQueryResults"
        Me.Text = "Query Results"
        Me.Panel17.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
