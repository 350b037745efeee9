Partial Class frmMain

    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab52 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab53 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab54 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab55 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab56 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab57 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab58 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab59 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Targets", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetName")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetAction")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TargetStatus")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Progress", 0)
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance


        Me.UltraTabPageControl5.Size = New System.Drawing.Size(842, 532)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(842, 532)
        Me.Panel1.TabIndex = 8
        '
        'Panel12
        '
        Me.Panel12.AutoScroll = True
        Me.Panel12.Controls.Add(Me.Panel19)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 64)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(842, 468)
        Me.Panel12.TabIndex = 11
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.UltraTabControl1)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(8, 8, 8, 0)
        Me.Panel19.Size = New System.Drawing.Size(842, 468)
        Me.Panel19.TabIndex = 35
        '
        'UltraTabControl1
        '
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.TextHAlignAsString = "Left"
        Me.UltraTabControl1.Appearance = Appearance103
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl14)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Appearance104.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UltraTabControl1.SelectedTabAppearance = Appearance104
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(826, 460)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 34
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        Appearance105.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        UltraTab52.Appearance = Appearance105
        UltraTab52.TabPage = Me.UltraTabPageControl7
        UltraTab52.Text = "File"
        Appearance106.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        UltraTab53.Appearance = Appearance106
        UltraTab53.TabPage = Me.UltraTabPageControl8
        UltraTab53.Text = "Registry"
        Appearance107.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        UltraTab54.Appearance = Appearance107
        UltraTab54.TabPage = Me.UltraTabPageControl9
        UltraTab54.Text = "Services"
        Appearance108.Image = CType(resources.GetObject("Appearance108.Image"), Object)
        UltraTab55.Appearance = Appearance108
        UltraTab55.TabPage = Me.UltraTabPageControl10
        UltraTab55.Text = "Computer"
        Appearance109.Image = CType(resources.GetObject("Appearance109.Image"), Object)
        UltraTab56.Appearance = Appearance109
        UltraTab56.TabPage = Me.UltraTabPageControl11
        UltraTab56.Text = "Operating System"
        Appearance110.Image = CType(resources.GetObject("Appearance110.Image"), Object)
        UltraTab57.Appearance = Appearance110
        UltraTab57.TabPage = Me.UltraTabPageControl14
        UltraTab57.Text = "Network"
        Appearance111.Image = CType(resources.GetObject("Appearance111.Image"), Object)
        UltraTab58.Appearance = Appearance111
        UltraTab58.TabPage = Me.UltraTabPageControl12
        UltraTab58.Text = "Printers"
        Appearance112.Image = CType(resources.GetObject("Appearance112.Image"), Object)
        UltraTab59.Appearance = Appearance112
        UltraTab59.TabPage = Me.UltraTabPageControl13
        UltraTab59.Text = "Other"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab52, UltraTab53, UltraTab54, UltraTab55, UltraTab56, UltraTab57, UltraTab58, UltraTab59})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(824, 436)
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.UltraLabel15)
        Me.Panel14.Controls.Add(Me.UltraLabel17)
        Me.Panel14.Controls.Add(Me.UltraLabel18)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(842, 64)
        Me.Panel14.TabIndex = 9
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel15.Appearance = Appearance113
        Me.UltraLabel15.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel15.TabIndex = 4
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel17.TabIndex = 2
        Me.UltraLabel17.Text = "Query Information"
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel18.TabIndex = 3
        Me.UltraLabel18.Text = "Select the information you want to retrieve from the target list of computers."
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(842, 532)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.Panel15)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(842, 532)
        Me.Panel8.TabIndex = 4
        '
        'Panel15
        '
        Me.Panel15.AutoScroll = True
        Me.Panel15.Controls.Add(Me.optAccount)
        Me.Panel15.Controls.Add(Me.UltraLabel29)
        Me.Panel15.Controls.Add(Me.grpCredentials)
        Me.Panel15.Controls.Add(Me.UltraLabel36)
        Me.Panel15.Controls.Add(Me.UltraLabel37)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 64)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(842, 468)
        Me.Panel15.TabIndex = 11
        '
        'optAccount
        '
        Me.optAccount.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optAccount.CheckedIndex = 0
        Me.optAccount.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", Me.dsRemoteInstall, "QueryInfo.CredType", True))
        Me.optAccount.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        ValueListItem1.DataValue = "Current"
        ValueListItem1.DisplayText = "Use my current logged in account"
        ValueListItem2.DataValue = "Domain"
        ValueListItem2.DisplayText = "Specify an account"
        Me.optAccount.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optAccount.ItemSpacingVertical = 8
        Me.optAccount.Location = New System.Drawing.Point(56, 97)
        Me.optAccount.Name = "optAccount"
        Me.optAccount.Size = New System.Drawing.Size(328, 49)
        Me.optAccount.TabIndex = 30
        Me.optAccount.Text = "Use my current logged in account"
        Me.optAccount.TextIndentation = 4
        Me.optAccount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel29
        '
        Me.UltraLabel29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(24, 79)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel29.TabIndex = 31
        Me.UltraLabel29.Text = "Select:"
        '
        'grpCredentials
        '
        Me.grpCredentials.Controls.Add(Me.UltraLabel34)
        Me.grpCredentials.Controls.Add(Me.txtPassword)
        Me.grpCredentials.Controls.Add(Me.txtUserName)
        Me.grpCredentials.Controls.Add(Me.UltraLabel33)
        Me.grpCredentials.Controls.Add(Me.UltraLabel30)
        Me.grpCredentials.Enabled = False
        Appearance117.Image = CType(resources.GetObject("Appearance117.Image"), Object)
        Me.grpCredentials.HeaderAppearance = Appearance117
        Me.grpCredentials.Location = New System.Drawing.Point(88, 152)
        Me.grpCredentials.Name = "grpCredentials"
        Me.grpCredentials.Size = New System.Drawing.Size(552, 112)
        Me.grpCredentials.TabIndex = 32
        Me.grpCredentials.Text = "Credentials"
        Me.grpCredentials.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraLabel34
        '
        Appearance114.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel34.Appearance = Appearance114
        Me.UltraLabel34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(328, 28)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(160, 32)
        Me.UltraLabel34.TabIndex = 36
        Me.UltraLabel34.Text = "Exp. Administrator or DOMAIN\Administrator"
        '
        'txtPassword
        '
        Me.txtPassword.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(112, 72)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword.Size = New System.Drawing.Size(200, 24)
        Me.txtPassword.TabIndex = 35
        '
        'txtUserName
        '
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.UserName", True))
        Me.txtUserName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUserName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(112, 32)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(200, 24)
        Me.txtUserName.TabIndex = 34
        '
        'UltraLabel33
        '
        Appearance115.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel33.Appearance = Appearance115
        Me.UltraLabel33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(24, 72)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(80, 23)
        Me.UltraLabel33.TabIndex = 33
        Me.UltraLabel33.Text = "Password:"
        '
        'UltraLabel30
        '
        Appearance116.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel30.Appearance = Appearance116
        Me.UltraLabel30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(24, 32)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(80, 23)
        Me.UltraLabel30.TabIndex = 32
        Me.UltraLabel30.Text = "User Name:"
        '
        'UltraLabel36
        '
        Appearance118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel36.Appearance = Appearance118
        Me.UltraLabel36.AutoSize = True
        Me.UltraLabel36.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel36.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel36.TabIndex = 21
        Me.UltraLabel36.Text = "Account Type"
        '
        'UltraLabel37
        '
        Me.UltraLabel37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel37.TabIndex = 13
        Me.UltraLabel37.Text = "The account must have administrative rights on the machine. Select the type of cr" & _
            "edentials to use."
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.UltraLabel26)
        Me.Panel9.Controls.Add(Me.UltraLabel27)
        Me.Panel9.Controls.Add(Me.UltraLabel28)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(842, 64)
        Me.Panel9.TabIndex = 8
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel26.Appearance = Appearance119
        Me.UltraLabel26.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel26.TabIndex = 4
        '
        'UltraLabel27
        '
        Me.UltraLabel27.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel27.TabIndex = 2
        Me.UltraLabel27.Text = "Installation Credentials"
        '
        'UltraLabel28
        '
        Me.UltraLabel28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel28.TabIndex = 3
        Me.UltraLabel28.Text = "Specify an administrative account to use with this query."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(842, 532)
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
        Me.Panel11.Size = New System.Drawing.Size(842, 532)
        Me.Panel11.TabIndex = 7
        '
        'Panel16
        '
        Me.Panel16.AutoScroll = True
        Me.Panel16.Controls.Add(Me.UltraLabel91)
        Me.Panel16.Controls.Add(Me.txtTimeout)
        Me.Panel16.Controls.Add(Me.UltraLabel92)
        Me.Panel16.Controls.Add(Me.UltraLabel93)
        Me.Panel16.Controls.Add(Me.UltraLabel94)
        Me.Panel16.Controls.Add(Me.UltraLabel41)
        Me.Panel16.Controls.Add(Me.txtHowManyAtOnce)
        Me.Panel16.Controls.Add(Me.UltraLabel40)
        Me.Panel16.Controls.Add(Me.UltraLabel42)
        Me.Panel16.Controls.Add(Me.UltraLabel43)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 64)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(842, 468)
        Me.Panel16.TabIndex = 11
        '
        'UltraLabel91
        '
        Me.UltraLabel91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel91.Location = New System.Drawing.Point(232, 174)
        Me.UltraLabel91.Name = "UltraLabel91"
        Me.UltraLabel91.Size = New System.Drawing.Size(216, 24)
        Me.UltraLabel91.TabIndex = 45
        Me.UltraLabel91.Text = "minute(s)"
        '
        'txtTimeout
        '
        Appearance120.FontData.BoldAsString = "False"
        Me.txtTimeout.Appearance = Appearance120
        Me.txtTimeout.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.TimeoutNum", True))
        Me.txtTimeout.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.txtTimeout.InputMask = "nnn"
        Me.txtTimeout.Location = New System.Drawing.Point(175, 174)
        Me.txtTimeout.MaxValue = 99
        Me.txtTimeout.MinValue = 1
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTimeout.Size = New System.Drawing.Size(48, 22)
        Me.txtTimeout.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.txtTimeout.SpinButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.txtTimeout.TabIndex = 44
        Me.txtTimeout.Text = "1"
        '
        'UltraLabel92
        '
        Me.UltraLabel92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel92.Location = New System.Drawing.Point(21, 174)
        Me.UltraLabel92.Name = "UltraLabel92"
        Me.UltraLabel92.Size = New System.Drawing.Size(159, 24)
        Me.UltraLabel92.TabIndex = 43
        Me.UltraLabel92.Text = "Terminate thread after:"
        '
        'UltraLabel93
        '
        Appearance121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel93.Appearance = Appearance121
        Me.UltraLabel93.AutoSize = True
        Me.UltraLabel93.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel93.Location = New System.Drawing.Point(16, 121)
        Me.UltraLabel93.Name = "UltraLabel93"
        Me.UltraLabel93.Size = New System.Drawing.Size(187, 20)
        Me.UltraLabel93.TabIndex = 42
        Me.UltraLabel93.Text = "Thread Timeout Option"
        '
        'UltraLabel94
        '
        Me.UltraLabel94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel94.Location = New System.Drawing.Point(24, 147)
        Me.UltraLabel94.Name = "UltraLabel94"
        Me.UltraLabel94.Size = New System.Drawing.Size(610, 21)
        Me.UltraLabel94.TabIndex = 41
        Me.UltraLabel94.Text = "Kills an inactive thread after a specified period of time if it has not completed." & _
            ""
        '
        'UltraLabel41
        '
        Me.UltraLabel41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(304, 80)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(216, 24)
        Me.UltraLabel41.TabIndex = 35
        Me.UltraLabel41.Text = "(Set to 1 for single instance query)"
        '
        'txtHowManyAtOnce
        '
        Appearance122.FontData.BoldAsString = "False"
        Me.txtHowManyAtOnce.Appearance = Appearance122
        Me.txtHowManyAtOnce.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "QueryInfo.AsyncQueryNum", True))
        Me.txtHowManyAtOnce.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.txtHowManyAtOnce.InputMask = "nnn"
        Me.txtHowManyAtOnce.Location = New System.Drawing.Point(248, 80)
        Me.txtHowManyAtOnce.MaxValue = 99
        Me.txtHowManyAtOnce.MinValue = 1
        Me.txtHowManyAtOnce.Name = "txtHowManyAtOnce"
        Me.txtHowManyAtOnce.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHowManyAtOnce.Size = New System.Drawing.Size(48, 22)
        Me.txtHowManyAtOnce.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.txtHowManyAtOnce.SpinButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.txtHowManyAtOnce.TabIndex = 34
        Me.txtHowManyAtOnce.Text = "1"
        '
        'UltraLabel40
        '
        Me.UltraLabel40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(24, 80)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(224, 24)
        Me.UltraLabel40.TabIndex = 33
        Me.UltraLabel40.Text = "Number of simultaneous queries:"
        '
        'UltraLabel42
        '
        Appearance123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel42.Appearance = Appearance123
        Me.UltraLabel42.AutoSize = True
        Me.UltraLabel42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(179, 20)
        Me.UltraLabel42.TabIndex = 29
        Me.UltraLabel42.Text = "Asynchronous Option"
        '
        'UltraLabel43
        '
        Me.UltraLabel43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(610, 37)
        Me.UltraLabel43.TabIndex = 28
        Me.UltraLabel43.Text = "Queries can be performed on multiple machines at a time. This may speed up the pr" & _
            "ocess but may require extra bandwidth."
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.UltraLabel35)
        Me.Panel10.Controls.Add(Me.UltraLabel38)
        Me.Panel10.Controls.Add(Me.UltraLabel39)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(842, 64)
        Me.Panel10.TabIndex = 9
        '
        'UltraLabel35
        '
        Me.UltraLabel35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel35.Appearance = Appearance124
        Me.UltraLabel35.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel35.TabIndex = 4
        '
        'UltraLabel38
        '
        Me.UltraLabel38.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel38.TabIndex = 2
        Me.UltraLabel38.Text = "Query Options"
        '
        'UltraLabel39
        '
        Me.UltraLabel39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel39.TabIndex = 3
        Me.UltraLabel39.Text = "Configure how queries are performed."
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(842, 532)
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
        Me.Panel13.Size = New System.Drawing.Size(842, 532)
        Me.Panel13.TabIndex = 7
        '
        'pnlReviewInformation
        '
        Me.pnlReviewInformation.AutoScroll = True
        Me.pnlReviewInformation.Controls.Add(Me.lblThreadTimeout)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel95)
        Me.pnlReviewInformation.Controls.Add(Me.lblDeploymentInstances)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel53)
        Me.pnlReviewInformation.Controls.Add(Me.btnBeginDeployment)
        Me.pnlReviewInformation.Controls.Add(Me.lblTotalTargets)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel52)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel54)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel55)
        Me.pnlReviewInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReviewInformation.Location = New System.Drawing.Point(0, 64)
        Me.pnlReviewInformation.Name = "pnlReviewInformation"
        Me.pnlReviewInformation.Size = New System.Drawing.Size(842, 468)
        Me.pnlReviewInformation.TabIndex = 12
        '
        'lblThreadTimeout
        '
        Appearance125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblThreadTimeout.Appearance = Appearance125
        Me.lblThreadTimeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThreadTimeout.Location = New System.Drawing.Point(194, 115)
        Me.lblThreadTimeout.Name = "lblThreadTimeout"
        Me.lblThreadTimeout.Size = New System.Drawing.Size(496, 23)
        Me.lblThreadTimeout.TabIndex = 35
        '
        'UltraLabel95
        '
        Me.UltraLabel95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel95.Location = New System.Drawing.Point(24, 115)
        Me.UltraLabel95.Name = "UltraLabel95"
        Me.UltraLabel95.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel95.TabIndex = 34
        Me.UltraLabel95.Text = "Thread Timeout:"
        '
        'lblDeploymentInstances
        '
        Appearance126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblDeploymentInstances.Appearance = Appearance126
        Me.lblDeploymentInstances.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeploymentInstances.Location = New System.Drawing.Point(192, 88)
        Me.lblDeploymentInstances.Name = "lblDeploymentInstances"
        Me.lblDeploymentInstances.Size = New System.Drawing.Size(496, 23)
        Me.lblDeploymentInstances.TabIndex = 31
        '
        'UltraLabel53
        '
        Me.UltraLabel53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(24, 88)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel53.TabIndex = 30
        Me.UltraLabel53.Text = "Query Instances:"
        '
        'btnBeginDeployment
        '
        Me.btnBeginDeployment.AutoSize = True
        Me.btnBeginDeployment.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnBeginDeployment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginDeployment.Location = New System.Drawing.Point(24, 280)
        Me.btnBeginDeployment.Name = "btnBeginDeployment"
        Me.btnBeginDeployment.Size = New System.Drawing.Size(89, 27)
        Me.btnBeginDeployment.TabIndex = 29
        Me.btnBeginDeployment.Text = "Begin Query"
        '
        'lblTotalTargets
        '
        Appearance127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblTotalTargets.Appearance = Appearance127
        Me.lblTotalTargets.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTargets.Location = New System.Drawing.Point(192, 64)
        Me.lblTotalTargets.Name = "lblTotalTargets"
        Me.lblTotalTargets.Size = New System.Drawing.Size(496, 23)
        Me.lblTotalTargets.TabIndex = 28
        '
        'UltraLabel52
        '
        Me.UltraLabel52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel52.Location = New System.Drawing.Point(24, 64)
        Me.UltraLabel52.Name = "UltraLabel52"
        Me.UltraLabel52.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel52.TabIndex = 24
        Me.UltraLabel52.Text = "Total Target Computers:"
        '
        'UltraLabel54
        '
        Appearance128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel54.Appearance = Appearance128
        Me.UltraLabel54.AutoSize = True
        Me.UltraLabel54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(149, 20)
        Me.UltraLabel54.TabIndex = 21
        Me.UltraLabel54.Text = "Query Information"
        '
        'UltraLabel55
        '
        Me.UltraLabel55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel55.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel55.Name = "UltraLabel55"
        Me.UltraLabel55.Size = New System.Drawing.Size(610, 16)
        Me.UltraLabel55.TabIndex = 13
        Me.UltraLabel55.Text = "Review this information before starting the query."
        '
        'pnlDeployProgress
        '
        Me.pnlDeployProgress.AutoScroll = True
        Me.pnlDeployProgress.Controls.Add(Me.Panel20)
        Me.pnlDeployProgress.Controls.Add(Me.Panel22)
        Me.pnlDeployProgress.Controls.Add(Me.Panel21)
        Me.pnlDeployProgress.Location = New System.Drawing.Point(48, 96)
        Me.pnlDeployProgress.Name = "pnlDeployProgress"
        Me.pnlDeployProgress.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.pnlDeployProgress.Size = New System.Drawing.Size(748, 216)
        Me.pnlDeployProgress.TabIndex = 13
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.grdDeployProgress)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 40)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(12, 0, 24, 0)
        Me.Panel20.Size = New System.Drawing.Size(500, 160)
        Me.Panel20.TabIndex = 34
        '
        'grdDeployProgress
        '
        Me.grdDeployProgress.DataMember = "Targets"
        Me.grdDeployProgress.DataSource = Me.dsRemoteInstall
        Me.grdDeployProgress.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance129.BackColor = System.Drawing.Color.White
        Appearance129.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdDeployProgress.DisplayLayout.Appearance = Appearance129
        Me.grdDeployProgress.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.Caption = "Target Name"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MinWidth = 180
        UltraGridColumn2.Width = 180
        UltraGridColumn3.Header.Caption = "Action"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 125
        UltraGridColumn4.Header.Caption = "Status"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 140
        Appearance130.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance130
        UltraGridColumn5.DataType = GetType(Integer)
        UltraGridColumn5.DefaultCellValue = 0
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 93
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.grdDeployProgress.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdDeployProgress.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdDeployProgress.DisplayLayout.MaxRowScrollRegions = 1
        Appearance131.BackColor = System.Drawing.Color.White
        Me.grdDeployProgress.DisplayLayout.Override.AddRowAppearance = Appearance131
    End Sub

End Class
