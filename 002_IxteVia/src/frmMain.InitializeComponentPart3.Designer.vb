Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel29
        '
        Me.UltraLabel29.Location = New System.Drawing.Point(24, 80)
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
        Me.grpCredentials.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Appearance17.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        Me.grpCredentials.HeaderAppearance = Appearance17
        Me.grpCredentials.Location = New System.Drawing.Point(88, 152)
        Me.grpCredentials.Name = "grpCredentials"
        Me.grpCredentials.Size = New System.Drawing.Size(552, 112)
        Me.grpCredentials.TabIndex = 32
        Me.grpCredentials.Text = "Credentials"
        Me.grpCredentials.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel34
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel34.Appearance = Appearance2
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
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.UserName", True))
        Me.txtUserName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUserName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(112, 32)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(200, 24)
        Me.txtUserName.TabIndex = 34
        '
        'UltraLabel33
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel33.Appearance = Appearance3
        Me.UltraLabel33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(24, 72)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(80, 23)
        Me.UltraLabel33.TabIndex = 33
        Me.UltraLabel33.Text = "Password:"
        '
        'UltraLabel30
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel30.Appearance = Appearance4
        Me.UltraLabel30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(24, 32)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(80, 23)
        Me.UltraLabel30.TabIndex = 32
        Me.UltraLabel30.Text = "User Name:"
        '
        'UltraLabel36
        '
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel36.Appearance = Appearance18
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
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel37.Appearance = Appearance19
        Me.UltraLabel37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(610, 36)
        Me.UltraLabel37.TabIndex = 13
        Me.UltraLabel37.Text = "The installation account must have administrative rights on the machine. Select t" & _
            "he type of credentials to use."
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.UltraLabel26)
        Me.Panel9.Controls.Add(Me.UltraLabel27)
        Me.Panel9.Controls.Add(Me.UltraLabel28)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(780, 64)
        Me.Panel9.TabIndex = 8
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel26.Appearance = Appearance28
        Me.UltraLabel26.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel26.TabIndex = 4
        '
        'UltraLabel27
        '
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel27.Appearance = Appearance29
        Me.UltraLabel27.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel27.TabIndex = 2
        Me.UltraLabel27.Text = "Installation Credentials"
        '
        'UltraLabel28
        '
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel28.Appearance = Appearance30
        Me.UltraLabel28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel28.TabIndex = 3
        Me.UltraLabel28.Text = "Specify an administrative account to use with this deployment."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(780, 608)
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
        Me.Panel11.Size = New System.Drawing.Size(780, 608)
        Me.Panel11.TabIndex = 7
        '
        'Panel16
        '
        Me.Panel16.AutoScroll = True
        Me.Panel16.Controls.Add(Me.chkReboot)
        Me.Panel16.Controls.Add(Me.gbTimeOut)
        Me.Panel16.Controls.Add(Me.chkUseTimeout)
        Me.Panel16.Controls.Add(Me.UltraLabel61)
        Me.Panel16.Controls.Add(Me.UltraLabel62)
        Me.Panel16.Controls.Add(Me.grpSchedule)
        Me.Panel16.Controls.Add(Me.Panel19)
        Me.Panel16.Controls.Add(Me.chkSchedule)
        Me.Panel16.Controls.Add(Me.UltraLabel47)
        Me.Panel16.Controls.Add(Me.UltraLabel57)
        Me.Panel16.Controls.Add(Me.UltraLabel41)
        Me.Panel16.Controls.Add(Me.txtHowManyAtOnce)
        Me.Panel16.Controls.Add(Me.UltraLabel40)
        Me.Panel16.Controls.Add(Me.UltraLabel42)
        Me.Panel16.Controls.Add(Me.UltraLabel43)
        Me.Panel16.Controls.Add(Me.ddShutdownOption)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 64)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(780, 544)
        Me.Panel16.TabIndex = 11
        '
        'chkReboot
        '
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkReboot.Appearance = Appearance20
        Me.chkReboot.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "RemoteInstallInfo.UseShutdown", True))
        Me.chkReboot.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        Me.chkReboot.Location = New System.Drawing.Point(24, 584)
        Me.chkReboot.Name = "chkReboot"
        Me.chkReboot.Size = New System.Drawing.Size(336, 20)
        Me.chkReboot.TabIndex = 46
        Me.chkReboot.Text = "Use Shutdown"
        Me.chkReboot.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'gbTimeOut
        '
        Me.gbTimeOut.Controls.Add(Me.chkKillOnTimeOut)
        Me.gbTimeOut.Controls.Add(Me.txtTimeOut)
        Me.gbTimeOut.Controls.Add(Me.ddTimeoutType)
        Me.gbTimeOut.Controls.Add(Me.UltraLabel63)
        Me.gbTimeOut.Enabled = False
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Appearance33.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        Me.gbTimeOut.HeaderAppearance = Appearance33
        Me.gbTimeOut.Location = New System.Drawing.Point(72, 456)
        Me.gbTimeOut.Name = "gbTimeOut"
        Me.gbTimeOut.Size = New System.Drawing.Size(552, 104)
        Me.gbTimeOut.TabIndex = 45
        Me.gbTimeOut.Text = "Timeout Options"
        '
        'chkKillOnTimeOut
        '
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkKillOnTimeOut.Appearance = Appearance31
        Me.chkKillOnTimeOut.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        Me.chkKillOnTimeOut.Location = New System.Drawing.Point(24, 64)
        Me.chkKillOnTimeOut.Name = "chkKillOnTimeOut"
        Me.chkKillOnTimeOut.Size = New System.Drawing.Size(256, 20)
        Me.chkKillOnTimeOut.TabIndex = 45
        Me.chkKillOnTimeOut.Text = "Terminate Installation on Timeout"
        Me.chkKillOnTimeOut.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTimeOut
        '
        Appearance32.FontData.BoldAsString = "False"
        Me.txtTimeOut.Appearance = Appearance32
        Me.txtTimeOut.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.TimeoutNum", True))
        Me.txtTimeOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTimeOut.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Int32
        Me.txtTimeOut.InputMask = "nnn"
        Me.txtTimeOut.Location = New System.Drawing.Point(200, 32)
        Me.txtTimeOut.MaxValue = 60
        Me.txtTimeOut.MinValue = 1
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTimeOut.Size = New System.Drawing.Size(48, 22)
        Me.txtTimeOut.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.txtTimeOut.TabIndex = 36
        Me.txtTimeOut.Text = "10"
        '
        'ddTimeoutType
        '
        Appearance44.FontData.BoldAsString = "False"
        Me.ddTimeoutType.Appearance = Appearance44
        Me.ddTimeoutType.AutoSize = False
        Me.ddTimeoutType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.TimeoutNumType", True))
        Me.ddTimeoutType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddTimeoutType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ddTimeoutType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = 0
        ValueListItem1.DisplayText = "Second(s)"
        ValueListItem2.DataValue = 1
        ValueListItem2.DisplayText = "Minute(s)"
        ValueListItem3.DataValue = 2
        ValueListItem3.DisplayText = "Hour(s)"
        Me.ddTimeoutType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.ddTimeoutType.Location = New System.Drawing.Point(264, 32)
        Me.ddTimeoutType.Name = "ddTimeoutType"
        Me.ddTimeoutType.Size = New System.Drawing.Size(128, 21)
        Me.ddTimeoutType.SyncWithCurrencyManager = False
        Me.ddTimeoutType.TabIndex = 35
        Me.ddTimeoutType.Text = "Minute(s)"
        '
        'UltraLabel63
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel63.Appearance = Appearance21
        Me.UltraLabel63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel63.Location = New System.Drawing.Point(24, 32)
        Me.UltraLabel63.Name = "UltraLabel63"
        Me.UltraLabel63.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel63.TabIndex = 32
        Me.UltraLabel63.Text = "Timeout Installation after:"
        '
        'chkUseTimeout
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkUseTimeout.Appearance = Appearance22
        Me.chkUseTimeout.BackColor = System.Drawing.Color.White
        Me.chkUseTimeout.BackColorInternal = System.Drawing.Color.White
        Me.chkUseTimeout.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "RemoteInstallInfo.UseTimeOut", True))
        Me.chkUseTimeout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseTimeout.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        Me.chkUseTimeout.Location = New System.Drawing.Point(24, 432)
        Me.chkUseTimeout.Name = "chkUseTimeout"
        Me.chkUseTimeout.Size = New System.Drawing.Size(256, 20)
        Me.chkUseTimeout.TabIndex = 44
        Me.chkUseTimeout.Text = "Use Timeout"
        Me.chkUseTimeout.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel61
        '
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel61.Appearance = Appearance23
        Me.UltraLabel61.AutoSize = True
        Me.UltraLabel61.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel61.Location = New System.Drawing.Point(16, 344)
        Me.UltraLabel61.Name = "UltraLabel61"
        Me.UltraLabel61.Size = New System.Drawing.Size(285, 20)
        Me.UltraLabel61.TabIndex = 43
        Me.UltraLabel61.Text = "Timeout && Post Installation Options"
        '
        'UltraLabel62
        '
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel62.Appearance = Appearance24
        Me.UltraLabel62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel62.Location = New System.Drawing.Point(24, 368)
        Me.UltraLabel62.Name = "UltraLabel62"
        Me.UltraLabel62.Size = New System.Drawing.Size(610, 48)
        Me.UltraLabel62.TabIndex = 42
        Me.UltraLabel62.Text = resources.GetString("UltraLabel62.Text")
        '
        'grpSchedule
        '
        Me.grpSchedule.Controls.Add(Me.StartTime)
        Me.grpSchedule.Controls.Add(Me.calScheduleDate)
        Me.grpSchedule.Controls.Add(Me.UltraLabel59)
        Me.grpSchedule.Enabled = False
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Appearance25.Image = CType(resources.GetObject("Appearance125.Image"), Object)
        Me.grpSchedule.HeaderAppearance = Appearance25
        Me.grpSchedule.Location = New System.Drawing.Point(72, 224)
        Me.grpSchedule.Name = "grpSchedule"
        Me.grpSchedule.Size = New System.Drawing.Size(552, 88)
        Me.grpSchedule.TabIndex = 41
        Me.grpSchedule.Text = "Schedule"
        '
        'StartTime
        '
        Appearance5.FontData.BoldAsString = "False"
        Me.StartTime.Appearance = Appearance5
        Me.StartTime.AutoSize = False
        Me.StartTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.StartTime", True))
        Me.StartTime.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.StartTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartTime.Location = New System.Drawing.Point(296, 32)
        Me.StartTime.Name = "StartTime"
        Me.StartTime.Size = New System.Drawing.Size(85, 21)
        Me.StartTime.SyncWithCurrencyManager = False
        Me.StartTime.TabIndex = 35
        '
        'calScheduleDate
        '
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.SizeInPoints = 9.75!
        Me.calScheduleDate.Appearance = Appearance6
        Me.calScheduleDate.BackColor = System.Drawing.SystemColors.Window
        Me.calScheduleDate.CalendarInfo = Me.UltraCalendarInfo1
        Me.calScheduleDate.CalendarLook = Me.UltraCalendarLook1
        Me.calScheduleDate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRemoteInstall, "RemoteInstallInfo.StartDate", True))
        Me.calScheduleDate.DateButtons.Add(DateButton1)
        Me.calScheduleDate.Location = New System.Drawing.Point(160, 32)
        Me.calScheduleDate.Name = "calScheduleDate"
        Me.calScheduleDate.NonAutoSizeHeight = 21
        Me.calScheduleDate.Size = New System.Drawing.Size(120, 23)
        Me.calScheduleDate.TabIndex = 34
        Me.calScheduleDate.Value = New Date(2005, 6, 22, 0, 0, 0, 0)
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'UltraCalendarLook1
        '
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
        '
        'UltraLabel59
        '
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel59.Appearance = Appearance7
        Me.UltraLabel59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel59.Location = New System.Drawing.Point(24, 32)
        Me.UltraLabel59.Name = "UltraLabel59"
        Me.UltraLabel59.Size = New System.Drawing.Size(136, 23)
        Me.UltraLabel59.TabIndex = 32
        Me.UltraLabel59.Text = "Start Date && Time :"
        '
        'Panel19
        '
        Me.Panel19.Location = New System.Drawing.Point(488, 608)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(200, 56)
        Me.Panel19.TabIndex = 40
        '
        'chkSchedule
        '
        Appearance34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.chkSchedule.Appearance = Appearance34
        Me.chkSchedule.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsRemoteInstall, "RemoteInstallInfo.ScheduleDeployment", True))
        Me.chkSchedule.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        Me.chkSchedule.Location = New System.Drawing.Point(24, 200)
        Me.chkSchedule.Name = "chkSchedule"
        Me.chkSchedule.Size = New System.Drawing.Size(320, 20)
        Me.chkSchedule.TabIndex = 39
        Me.chkSchedule.Text = "Schedule this deployment"
        Me.chkSchedule.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel47
        '
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel47.Appearance = Appearance35
        Me.UltraLabel47.AutoSize = True
        Me.UltraLabel47.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(16, 120)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(178, 20)
        Me.UltraLabel47.TabIndex = 37
        Me.UltraLabel47.Text = "Schedule Deployment"
        '
        'UltraLabel57
        '
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel57.Appearance = Appearance36
        Me.UltraLabel57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel57.Location = New System.Drawing.Point(24, 144)
        Me.UltraLabel57.Name = "UltraLabel57"
        Me.UltraLabel57.Size = New System.Drawing.Size(610, 48)
        Me.UltraLabel57.TabIndex = 36
        Me.UltraLabel57.Text = resources.GetString("UltraLabel57.Text")
        '
        'UltraLabel41
        '
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel41.Appearance = Appearance37
        Me.UltraLabel41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(336, 80)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(256, 24)
        Me.UltraLabel41.TabIndex = 35
        Me.UltraLabel41.Text = "(Set to 1 for single instance deployment)"
        '
        'txtHowManyAtOnce
        '
        Appearance27.FontData.BoldAsString = "False"
        Me.txtHowManyAtOnce.Appearance = Appearance27
        Me.txtHowManyAtOnce.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.AsyncNum", True))
        Me.txtHowManyAtOnce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtHowManyAtOnce.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Int32
        Me.txtHowManyAtOnce.InputMask = "nnn"
        Me.txtHowManyAtOnce.Location = New System.Drawing.Point(280, 80)
        Me.txtHowManyAtOnce.MaxValue = 20
        Me.txtHowManyAtOnce.MinValue = 1
        Me.txtHowManyAtOnce.Name = "txtHowManyAtOnce"
        Me.txtHowManyAtOnce.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHowManyAtOnce.Size = New System.Drawing.Size(48, 22)
        Me.txtHowManyAtOnce.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.txtHowManyAtOnce.TabIndex = 34
        Me.txtHowManyAtOnce.Text = "1"
        '
        'UltraLabel40
        '
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel40.Appearance = Appearance38
        Me.UltraLabel40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(24, 80)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(256, 24)
        Me.UltraLabel40.TabIndex = 33
        Me.UltraLabel40.Text = "Number of simultaneous deployments:"
        '
        'UltraLabel42
        '
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel42.Appearance = Appearance39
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
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel43.Appearance = Appearance40
        Me.UltraLabel43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(610, 37)
        Me.UltraLabel43.TabIndex = 28
        Me.UltraLabel43.Text = "Installations can be deployed to multiple machines at a time. This may speed up t" & _
            "he deployment process but may require extra bandwidth if copying the installatio" & _
            "n first."
        '
        'ddShutdownOption
        '
        Appearance46.FontData.BoldAsString = "False"
        Me.ddShutdownOption.Appearance = Appearance46
        Me.ddShutdownOption.AutoSize = False
        Me.ddShutdownOption.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRemoteInstall, "RemoteInstallInfo.ShutdownType", True))
        Me.ddShutdownOption.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddShutdownOption.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ddShutdownOption.Enabled = False
        Me.ddShutdownOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance41.Image = CType(resources.GetObject("Appearance135.Image"), Object)
        ValueListItem4.Appearance = Appearance41
        ValueListItem4.DataValue = 4
        ValueListItem4.DisplayText = "Log Off"
        Appearance42.Image = CType(resources.GetObject("Appearance136.Image"), Object)
        ValueListItem5.Appearance = Appearance42
        ValueListItem5.DataValue = 6
        ValueListItem5.DisplayText = "Restart"
        Appearance43.Image = CType(resources.GetObject("Appearance137.Image"), Object)
        ValueListItem6.Appearance = Appearance43
        ValueListItem6.DataValue = 12
        ValueListItem6.DisplayText = "Shut Down"
        Me.ddShutdownOption.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.ddShutdownOption.Location = New System.Drawing.Point(72, 608)
        Me.ddShutdownOption.Name = "ddShutdownOption"
        Me.ddShutdownOption.Size = New System.Drawing.Size(224, 21)
        Me.ddShutdownOption.SyncWithCurrencyManager = False
        Me.ddShutdownOption.TabIndex = 35
        Me.ddShutdownOption.Text = "Restart"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.UltraLabel35)
        Me.Panel10.Controls.Add(Me.UltraLabel38)
        Me.Panel10.Controls.Add(Me.UltraLabel39)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(780, 64)
        Me.Panel10.TabIndex = 9
        '
        'UltraLabel35
        '
        Me.UltraLabel35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.UltraLabel35.Appearance = Appearance8
        Me.UltraLabel35.Location = New System.Drawing.Point(16, 58)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(737, 1)
        Me.UltraLabel35.TabIndex = 4
        '
        'UltraLabel38
        '
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel38.Appearance = Appearance9
        Me.UltraLabel38.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(432, 24)
        Me.UltraLabel38.TabIndex = 2
        Me.UltraLabel38.Text = "Deployment Options"
        '
        'UltraLabel39
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel39.Appearance = Appearance10
        Me.UltraLabel39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(40, 40)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(584, 23)
        Me.UltraLabel39.TabIndex = 3
        Me.UltraLabel39.Text = "Configure how the installation is deployed and error handling."
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(780, 608)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.pnlReviewInformation)
        Me.Panel13.Controls.Add(Me.pnlDeployProgress)
        Me.Panel13.Controls.Add(Me.pnlCountDown)
        Me.Panel13.Controls.Add(Me.Panel17)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(780, 608)
        Me.Panel13.TabIndex = 7
        '
        'pnlReviewInformation
        '
        Me.pnlReviewInformation.AutoScroll = True
        Me.pnlReviewInformation.Controls.Add(Me.lblShutdownOption)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel66)
        Me.pnlReviewInformation.Controls.Add(Me.lblTimeOut)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel65)
        Me.pnlReviewInformation.Controls.Add(Me.lblScheduledTime)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel58)
        Me.pnlReviewInformation.Controls.Add(Me.lblDeploymentInstances)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel53)
        Me.pnlReviewInformation.Controls.Add(Me.btnBeginDeployment)
        Me.pnlReviewInformation.Controls.Add(Me.lblTotalTargets)
        Me.pnlReviewInformation.Controls.Add(Me.lblInstallCommand)
        Me.pnlReviewInformation.Controls.Add(Me.lblCopyToTarget)
        Me.pnlReviewInformation.Controls.Add(Me.lblInstallPackage)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel52)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel51)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel50)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel54)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel55)
        Me.pnlReviewInformation.Controls.Add(Me.UltraLabel56)
        Me.pnlReviewInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReviewInformation.Location = New System.Drawing.Point(0, 64)
        Me.pnlReviewInformation.Name = "pnlReviewInformation"
        Me.pnlReviewInformation.Size = New System.Drawing.Size(780, 544)
        Me.pnlReviewInformation.TabIndex = 12
        '
        'lblShutdownOption
        '
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblShutdownOption.Appearance = Appearance45
        Me.lblShutdownOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShutdownOption.Location = New System.Drawing.Point(192, 239)
        Me.lblShutdownOption.Name = "lblShutdownOption"
        Me.lblShutdownOption.Size = New System.Drawing.Size(496, 23)
        Me.lblShutdownOption.TabIndex = 37
        '
        'UltraLabel66
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel66.Appearance = Appearance11
        Me.UltraLabel66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel66.Location = New System.Drawing.Point(24, 239)
        Me.UltraLabel66.Name = "UltraLabel66"
        Me.UltraLabel66.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel66.TabIndex = 36
        Me.UltraLabel66.Text = "Shut Down Option:"
        '
        'lblTimeOut
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblTimeOut.Appearance = Appearance12
        Me.lblTimeOut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeOut.Location = New System.Drawing.Point(192, 214)
        Me.lblTimeOut.Name = "lblTimeOut"
        Me.lblTimeOut.Size = New System.Drawing.Size(496, 23)
        Me.lblTimeOut.TabIndex = 35
        '
        'UltraLabel65
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel65.Appearance = Appearance13
        Me.UltraLabel65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel65.Location = New System.Drawing.Point(24, 214)
        Me.UltraLabel65.Name = "UltraLabel65"
        Me.UltraLabel65.Size = New System.Drawing.Size(168, 23)
        Me.UltraLabel65.TabIndex = 34
        Me.UltraLabel65.Text = "Timeout:"
        '
        'lblScheduledTime
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblScheduledTime.Appearance = Appearance14
        Me.lblScheduledTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduledTime.Location = New System.Drawing.Point(192, 189)
        Me.lblScheduledTime.Name = "lblScheduledTime"
        Me.lblScheduledTime.Size = New System.Drawing.Size(496, 23)
        Me.lblScheduledTime.TabIndex = 33
        '
        'UltraLabel58
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.UltraLabel58.Appearance = Appearance15
        Me.UltraLabel58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(24, 189)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(168, 23)
    End Sub

End Class
