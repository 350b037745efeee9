<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnlRSQDescription = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlADDescription = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlRSIDescription = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.picResult2 = New System.Windows.Forms.PictureBox
        Me.PicSrc13 = New System.Windows.Forms.PictureBox
        Me.picSrc23 = New System.Windows.Forms.PictureBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.picSrc12 = New System.Windows.Forms.PictureBox
        Me.picSrc22 = New System.Windows.Forms.PictureBox
        Me.picResult3 = New System.Windows.Forms.PictureBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.picSrc1 = New System.Windows.Forms.PictureBox
        Me.picSrc2 = New System.Windows.Forms.PictureBox
        Me.picResult = New System.Windows.Forms.PictureBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCountDown = New System.Windows.Forms.Label
        Me.tmrStart = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlRSQDescription.SuspendLayout()
        Me.pnlADDescription.SuspendLayout()
        Me.pnlRSIDescription.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.picResult2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSrc13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSrc23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.picSrc12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSrc22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picResult3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.picSrc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSrc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 350)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlRSQDescription)
        Me.Panel3.Controls.Add(Me.pnlADDescription)
        Me.Panel3.Controls.Add(Me.pnlRSIDescription)
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(64, 42, 64, 8)
        Me.Panel3.Size = New System.Drawing.Size(600, 326)
        Me.Panel3.TabIndex = 1
        '
        'pnlRSQDescription
        '
        Me.pnlRSQDescription.Controls.Add(Me.Label8)
        Me.pnlRSQDescription.Controls.Add(Me.Label9)
        Me.pnlRSQDescription.Location = New System.Drawing.Point(83, 273)
        Me.pnlRSQDescription.Name = "pnlRSQDescription"
        Me.pnlRSQDescription.Size = New System.Drawing.Size(453, 47)
        Me.pnlRSQDescription.TabIndex = 6
        Me.pnlRSQDescription.Visible = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(453, 28)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "On-Demand Information Retrieval"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(226, 19)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Remote System Query Utility"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlADDescription
        '
        Me.pnlADDescription.Controls.Add(Me.Label6)
        Me.pnlADDescription.Controls.Add(Me.Label7)
        Me.pnlADDescription.Location = New System.Drawing.Point(83, 273)
        Me.pnlADDescription.Name = "pnlADDescription"
        Me.pnlADDescription.Size = New System.Drawing.Size(453, 47)
        Me.pnlADDescription.TabIndex = 5
        Me.pnlADDescription.Visible = False
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(453, 28)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Quick and Easy Active Directory Searching"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(227, 19)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Active Directory Query Utility"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRSIDescription
        '
        Me.pnlRSIDescription.Controls.Add(Me.Label5)
        Me.pnlRSIDescription.Controls.Add(Me.Label4)
        Me.pnlRSIDescription.Location = New System.Drawing.Point(83, 273)
        Me.pnlRSIDescription.Name = "pnlRSIDescription"
        Me.pnlRSIDescription.Size = New System.Drawing.Size(453, 47)
        Me.pnlRSIDescription.TabIndex = 4
        Me.pnlRSIDescription.Visible = False
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(453, 28)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Instant Clientless Software Deployment"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(274, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Remote Software Installation Utility"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.PaleGreen
        Me.LinkLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Lime
        Me.LinkLabel1.Location = New System.Drawing.Point(65, 122)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(177, 14)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.vendorsite.example"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Lime
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(64, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(472, 276)
        Me.Panel4.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 126)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(472, 124)
        Me.Panel8.TabIndex = 5
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.picResult2)
        Me.Panel11.Controls.Add(Me.PicSrc13)
        Me.Panel11.Controls.Add(Me.picSrc23)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(220, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(110, 124)
        Me.Panel11.TabIndex = 2
        '
        'picResult2
        '
        Me.picResult2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picResult2.Image = CType(resources.GetObject("picResult2.Image"), System.Drawing.Image)
        Me.picResult2.Location = New System.Drawing.Point(1, 0)
        Me.picResult2.Name = "picResult2"
        Me.picResult2.Size = New System.Drawing.Size(107, 108)
        Me.picResult2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picResult2.TabIndex = 12
        Me.picResult2.TabStop = False
        '
        'PicSrc13
        '
        Me.PicSrc13.Image = CType(resources.GetObject("PicSrc13.Image"), System.Drawing.Image)
        Me.PicSrc13.Location = New System.Drawing.Point(-290, 0)
        Me.PicSrc13.Name = "PicSrc13"
        Me.PicSrc13.Size = New System.Drawing.Size(107, 108)
        Me.PicSrc13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSrc13.TabIndex = 12
        Me.PicSrc13.TabStop = False
        '
        'picSrc23
        '
        Me.picSrc23.Image = CType(resources.GetObject("picSrc23.Image"), System.Drawing.Image)
        Me.picSrc23.Location = New System.Drawing.Point(-150, 0)
        Me.picSrc23.Name = "picSrc23"
        Me.picSrc23.Size = New System.Drawing.Size(107, 108)
        Me.picSrc23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSrc23.TabIndex = 13
        Me.picSrc23.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.picSrc12)
        Me.Panel10.Controls.Add(Me.picSrc22)
        Me.Panel10.Controls.Add(Me.picResult3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(110, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(110, 124)
        Me.Panel10.TabIndex = 1
        '
        'picSrc12
        '
        Me.picSrc12.Image = CType(resources.GetObject("picSrc12.Image"), System.Drawing.Image)
        Me.picSrc12.Location = New System.Drawing.Point(-290, -1)
        Me.picSrc12.Name = "picSrc12"
        Me.picSrc12.Size = New System.Drawing.Size(107, 108)
        Me.picSrc12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSrc12.TabIndex = 9
        Me.picSrc12.TabStop = False
        '
        'picSrc22
        '
        Me.picSrc22.Image = CType(resources.GetObject("picSrc22.Image"), System.Drawing.Image)
        Me.picSrc22.Location = New System.Drawing.Point(-150, -1)
        Me.picSrc22.Name = "picSrc22"
        Me.picSrc22.Size = New System.Drawing.Size(107, 108)
        Me.picSrc22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSrc22.TabIndex = 10
        Me.picSrc22.TabStop = False
        '
        'picResult3
        '
        Me.picResult3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picResult3.Image = CType(resources.GetObject("picResult3.Image"), System.Drawing.Image)
        Me.picResult3.Location = New System.Drawing.Point(3, -1)
        Me.picResult3.Name = "picResult3"
        Me.picResult3.Size = New System.Drawing.Size(107, 108)
        Me.picResult3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picResult3.TabIndex = 14
        Me.picResult3.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.picSrc1)
        Me.Panel9.Controls.Add(Me.picSrc2)
        Me.Panel9.Controls.Add(Me.picResult)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(110, 124)
        Me.Panel9.TabIndex = 0
        '
        'picSrc1
        '
        Me.picSrc1.Image = CType(resources.GetObject("picSrc1.Image"), System.Drawing.Image)
        Me.picSrc1.Location = New System.Drawing.Point(-289, 25)
        Me.picSrc1.Name = "picSrc1"
        Me.picSrc1.Size = New System.Drawing.Size(107, 108)
        Me.picSrc1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSrc1.TabIndex = 3
        Me.picSrc1.TabStop = False
        '
        'picSrc2
        '
        Me.picSrc2.Image = CType(resources.GetObject("picSrc2.Image"), System.Drawing.Image)
        Me.picSrc2.Location = New System.Drawing.Point(-149, 25)
        Me.picSrc2.Name = "picSrc2"
        Me.picSrc2.Size = New System.Drawing.Size(107, 108)
        Me.picSrc2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSrc2.TabIndex = 4
        Me.picSrc2.TabStop = False
        '
        'picResult
        '
        Me.picResult.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picResult.Image = CType(resources.GetObject("picResult.Image"), System.Drawing.Image)
        Me.picResult.Location = New System.Drawing.Point(3, -1)
        Me.picResult.Name = "picResult"
        Me.picResult.Size = New System.Drawing.Size(107, 108)
        Me.picResult.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picResult.TabIndex = 5
        Me.picResult.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 87)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(472, 39)
        Me.Panel7.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(472, 39)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "View our other products"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 37)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(472, 50)
        Me.Panel6.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 50)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "This trial version of the software is limited to 10 systems being queried at a ti" & _
            "me. If you have any questions or want to purchase the full version please visit " & _
            "our website: "
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(472, 37)
        Me.Panel5.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Thank you for trying out our software!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblCountDown)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 24)
        Me.Panel2.TabIndex = 0
        '
        'lblCountDown
        '
        Me.lblCountDown.Location = New System.Drawing.Point(259, 0)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(329, 23)
        Me.lblCountDown.TabIndex = 0
        Me.lblCountDown.Text = "The application will start in 15 seconds"
        Me.lblCountDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrStart
        '
        Me.tmrStart.Enabled = True
        Me.tmrStart.Interval = 1000
        Me.tmrStart.Tag = "15"
        '
        'Timer3
        '
        Me.Timer3.Interval = 25
        '
        'Timer1
        '
        Me.Timer1.Interval = 25
        '
        'Timer2
        '
        Me.Timer2.Interval = 25
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(600, 350)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlRSQDescription.ResumeLayout(False)
        Me.pnlRSQDescription.PerformLayout()
        Me.pnlADDescription.ResumeLayout(False)
        Me.pnlADDescription.PerformLayout()
        Me.pnlRSIDescription.ResumeLayout(False)
        Me.pnlRSIDescription.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.picResult2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSrc13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSrc23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.picSrc12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSrc22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picResult3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.picSrc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSrc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblCountDown As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picSrc1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSrc2 As System.Windows.Forms.PictureBox
    Friend WithEvents picResult As System.Windows.Forms.PictureBox
    Friend WithEvents tmrStart As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PicSrc13 As System.Windows.Forms.PictureBox
    Friend WithEvents picSrc23 As System.Windows.Forms.PictureBox
    Friend WithEvents picResult3 As System.Windows.Forms.PictureBox
    Friend WithEvents picSrc12 As System.Windows.Forms.PictureBox
    Friend WithEvents picSrc22 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlRSIDescription As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlADDescription As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlRSQDescription As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents picResult2 As System.Windows.Forms.PictureBox
End Class
