<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtFileName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents radImportType As Infragistics.Win.UltraWinEditors.UltraOptionSet
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.radImportType = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btnBrowse = New Infragistics.Win.Misc.UltraButton
        Me.txtFileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.radImportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(352, 32)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "The import list can either come from a text file or import a list of computers fr" & _
            "om Active Directory."
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.radImportType)
        Me.UltraGroupBox1.Controls.Add(Me.UltraOptionSet1)
        Me.UltraGroupBox1.Controls.Add(Me.btnBrowse)
        Me.UltraGroupBox1.Controls.Add(Me.txtFileName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(16, 48)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(432, 168)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "List && Options"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'radImportType
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.radImportType.Appearance = Appearance8
        Me.radImportType.BackColor = System.Drawing.Color.Transparent
        Me.radImportType.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.radImportType.CheckedIndex = 0
        Me.radImportType.GlyphStyle = Infragistics.Win.GlyphStyle.RadioButton
        ValueListItem7.DataValue = "Text File"
        ValueListItem7.DisplayText = "Select a text file"
        ValueListItem8.DataValue = "Active Directory"
        ValueListItem8.DisplayText = "Import from Active Directory"
        Me.radImportType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.radImportType.ItemSpacingVertical = 8
        Me.radImportType.Location = New System.Drawing.Point(16, 24)
        Me.radImportType.Name = "radImportType"
        Me.radImportType.Size = New System.Drawing.Size(232, 40)
        Me.radImportType.TabIndex = 4
        Me.radImportType.Text = "Select a text file"
        Me.radImportType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionSet1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.Appearance = Appearance5
        Me.UltraOptionSet1.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 0
        Me.UltraOptionSet1.GlyphStyle = Infragistics.Win.GlyphStyle.RadioButton
        ValueListItem5.DataValue = "Append"
        ValueListItem5.DisplayText = "Append to current list"
        ValueListItem6.DataValue = "Replace current list"
        ValueListItem6.DisplayText = "Replace current list"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.UltraOptionSet1.ItemSpacingVertical = 8
        Me.UltraOptionSet1.Location = New System.Drawing.Point(96, 109)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(136, 40)
        Me.UltraOptionSet1.TabIndex = 3
        Me.UltraOptionSet1.Text = "Append to current list"
        Me.UltraOptionSet1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnBrowse
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Appearance = Appearance1
        Me.btnBrowse.Location = New System.Drawing.Point(344, 80)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse..."
        '
        'txtFileName
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.txtFileName.Appearance = Appearance4
        Me.txtFileName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFileName.Location = New System.Drawing.Point(96, 80)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(240, 21)
        Me.txtFileName.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 80)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Import Location:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(360, 222)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'ofd1
        '
        Me.ofd1.Filter = "Text Files|*.txt"
        Me.ofd1.Title = "List of Computers"
        '
        'dlgImport
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(461, 256)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Computers"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.radImportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
