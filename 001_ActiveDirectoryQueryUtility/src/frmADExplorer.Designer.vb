<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmADExplorer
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override16 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar1")
        Dim Tool44 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuItems")
        Dim Tool48 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuItems")
        Dim Tool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Connect To")
        Dim Tool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Properties")
        Dim Tool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Tool75 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Show Count")
        Dim Tool76 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim Tool71 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim Tool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All Items")
        Dim Tool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Computers")
        Dim Tool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Servers")
        Dim Tool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Domain Controllers")
        Dim Tool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only People")
        Dim Tool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Groups")
        Dim Tool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Global Groups")
        Dim Tool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Organizational Units")
        Dim Tool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All Items")
        Dim Tool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Computers")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Servers")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only People")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Groups")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Organizational Units")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Global Groups")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Domain Controllers")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Properties")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Connect To")
        Dim Tool77 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Props")
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("department")
        Dim Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("departmentNumber")
        Dim Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Description")
        Dim Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("displayName")
        Dim Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("distinguishedName")
        Dim Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverName")
        Dim Tool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverVersion")
        Dim Tool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim Tool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailNickname")
        Dim Tool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("givenName")
        Dim Tool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDirectory")
        Dim Tool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDrive")
        Dim Tool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMDB")
        Dim Tool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMTA")
        Dim Tool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("wWWHomePage")
        Dim Tool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("isCriticalSystemObject")
        Dim Tool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sn")
        Dim Tool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("location")
        Dim Tool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("managedBy")
        Dim Tool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("manager")
        Dim Tool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("middleName")
        Dim Tool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim Tool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Name")
        Dim Tool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystem")
        Dim Tool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ou")
        Dim Tool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemServicePack")
        Dim Tool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemVersion")
        Dim Tool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pager")
        Dim Tool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("portName")
        Dim Tool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printerName")
        Dim Tool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("serverName")
        Dim Tool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("street")
        Dim Tool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("streetAddress")
        Dim Tool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("telephoneNumber")
        Dim Tool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("uNCName")
        Dim Tool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("url")
        Dim Tool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Name")
        Dim Tool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Description")
        Dim Tool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystem")
        Dim Tool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemVersion")
        Dim Tool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemServicePack")
        Dim Tool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("department")
        Dim Tool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("departmentNumber")
        Dim Tool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("givenName")
        Dim Tool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDirectory")
        Dim Tool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDrive")
        Dim Tool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMDB")
        Dim Tool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMTA")
        Dim Tool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("isCriticalSystemObject")
        Dim Tool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim Tool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailNickname")
        Dim Tool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("managedBy")
        Dim Tool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("manager")
        Dim Tool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("middleName")
        Dim Tool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim Tool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ou")
        Dim Tool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pager")
        Dim Tool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sn")
        Dim Tool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("street")
        Dim Tool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("streetAddress")
        Dim Tool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("telephoneNumber")
        Dim Tool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printerName")
        Dim Tool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("displayName")
        Dim Tool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("distinguishedName")
        Dim Tool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverName")
        Dim Tool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverVersion")
        Dim Tool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("location")
        Dim Tool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("portName")
        Dim Tool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("serverName")
        Dim Tool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("url")
        Dim Tool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("uNCName")
        Dim Tool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("wWWHomePage")
        Dim Tool116 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Show Count")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Workstations")
        Dim Tool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Servers")
        Dim Tool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Users")
        Dim Tool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Groups")
        Dim Tool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Organizational Units")
        Dim Tool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Workstations")
        Dim Tool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Servers")
        Dim Tool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Users")
        Dim Tool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Groups")
        Dim Tool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Organizational Units")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmADExplorer))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.treeAD = New Infragistics.Win.UltraWinTree.UltraTree
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtCurrentSelection = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtObjectsFound = New Infragistics.Win.Misc.UltraLabel
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.imgObjects = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolMan1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.treeAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtCurrentSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ToolMan1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(480, 486)
        Me.Panel1.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.treeAD)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(8, 104)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.Panel5.Size = New System.Drawing.Size(464, 302)
        Me.Panel5.TabIndex = 4
        '
        'treeAD
        '
        Me.ToolMan1.SetContextMenuUltra(Me.treeAD, "mnuItems")
        Me.treeAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeAD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeAD.HideSelection = False
        Me.treeAD.Location = New System.Drawing.Point(8, 0)
        Me.treeAD.Name = "treeAD"
        UltraTreeNode1.Key = "Root"
        UltraTreeNode1.LeftImages.Add(CType(resources.GetObject("UltraTreeNode1.LeftImages"), Object))
        UltraTreeNode1.Text = "Root"
        Me.treeAD.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Override16.SelectionType = CType(1, Infragistics.Win.UltraWinTree.SelectType)
        Me.treeAD.Override = Override16
        Me.treeAD.ScrollBounds = CType(0, Infragistics.Win.UltraWinTree.ScrollBounds)
        Me.treeAD.Size = New System.Drawing.Size(448, 302)
        Me.treeAD.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtCurrentSelection)
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(8, 56)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(464, 48)
        Me.Panel4.TabIndex = 2
        '
        'txtCurrentSelection
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.txtCurrentSelection.Appearance = Appearance22
        Me.txtCurrentSelection.Location = New System.Drawing.Point(99, 8)
        Me.txtCurrentSelection.Name = "txtCurrentSelection"
        Me.txtCurrentSelection.ReadOnly = True
        Me.txtCurrentSelection.Size = New System.Drawing.Size(349, 21)
        Me.txtCurrentSelection.TabIndex = 4
        Me.txtCurrentSelection.Text = "<No Selection>"
        '
        'UltraLabel2
        '
        Appearance23.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(96, 23)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Current Selection: "
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraLabel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(464, 48)
        Me.Panel3.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(464, 48)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Select a location or object in the Active Directory tree below to begin your sear" & _
            "ch. If you do not see a tree then you may not be connected or may not have the p" & _
            "roper permission to view the tree."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtObjectsFound)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(8, 406)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(464, 72)
        Me.Panel2.TabIndex = 0
        '
        'txtObjectsFound
        '
        Me.txtObjectsFound.Location = New System.Drawing.Point(8, 8)
        Me.txtObjectsFound.Name = "txtObjectsFound"
        Me.txtObjectsFound.Size = New System.Drawing.Size(448, 23)
        Me.txtObjectsFound.TabIndex = 2
        Me.txtObjectsFound.Text = "Objects Found:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(288, 48)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(376, 48)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        '
        'imgObjects
        '
        Me.imgObjects.ImageStream = CType(resources.GetObject("imgObjects.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgObjects.TransparentColor = System.Drawing.Color.Transparent
        Me.imgObjects.Images.SetKeyName(0, "")
        Me.imgObjects.Images.SetKeyName(1, "")
        Me.imgObjects.Images.SetKeyName(2, "")
        Me.imgObjects.Images.SetKeyName(3, "")
        Me.imgObjects.Images.SetKeyName(4, "")
        Me.imgObjects.Images.SetKeyName(5, "")
        Me.imgObjects.Images.SetKeyName(6, "")
        Me.imgObjects.Images.SetKeyName(7, "")
        Me.imgObjects.Images.SetKeyName(8, "")
        '
        'ToolMan1
        '
        Me.ToolMan1.DesignerFlags = 1
        Me.ToolMan1.DockWithinContainer = Me
        Me.ToolMan1.ImageListSmall = Me.imgObjects
        Me.ToolMan1.ShowFullMenusDelay = 500
        Me.ToolMan1.Style = CType(2, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 0
        UltraToolbar5.Text = "Toolbar1"
        UltraToolbar5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool44})
        UltraToolbar5.Visible = False
        Me.ToolMan1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar5})
        Tool48.SharedProps.Caption = "mnuItems"
        Tool70.InstanceProps.IsFirstInGroup = True
        Tool74.InstanceProps.IsFirstInGroup = True
        Tool75.InstanceProps.IsFirstInGroup = True
        Tool48.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool45, Tool70, Tool74, Tool75, Tool76})
        Tool71.SharedProps.Caption = "Export"
        Tool93.InstanceProps.IsFirstInGroup = True
        Tool71.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool86, Tool93, Tool96, Tool101, Tool103, Tool105, Tool47, Tool50})
        Tool51.SharedProps.Caption = "All Items..."
        Appearance30.Image = CType(4, Object)
        Tool52.SharedProps.AppearancesSmall.Appearance = Appearance30
        Tool52.SharedProps.Caption = "Only Workstations..."
        Appearance27.Image = CType(3, Object)
        Tool53.SharedProps.AppearancesSmall.Appearance = Appearance27
        Tool53.SharedProps.Caption = "Only Servers..."
        Appearance31.Image = CType(8, Object)
        Tool54.SharedProps.AppearancesSmall.Appearance = Appearance31
        Tool54.SharedProps.Caption = "Only Users..."
        Appearance32.Image = CType(7, Object)
        Tool55.SharedProps.AppearancesSmall.Appearance = Appearance32
        Tool55.SharedProps.Caption = "Only Groups..."
        Appearance28.Image = CType(1, Object)
        Tool56.SharedProps.AppearancesSmall.Appearance = Appearance28
        Tool56.SharedProps.Caption = "Only Organizational Units..."
        Appearance29.Image = CType(5, Object)
        Tool57.SharedProps.AppearancesSmall.Appearance = Appearance29
        Tool57.SharedProps.Caption = "Only Global Groups..."
        Appearance3.Image = CType(2, Object)
        Tool58.SharedProps.AppearancesSmall.Appearance = Appearance3
        Tool58.SharedProps.Caption = "Only Domain Controllers..."
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Tool60.SharedProps.AppearancesSmall.Appearance = Appearance8
        Tool60.SharedProps.Caption = "Properties"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Tool61.SharedProps.AppearancesSmall.Appearance = Appearance9
        Tool61.SharedProps.Caption = "Refresh"
        Tool62.SharedProps.Caption = "Connect To..."
        Tool77.SharedProps.Caption = "Props"
        Tool77.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool1, Tool2, Tool3, Tool4, Tool5, Tool6, Tool7, Tool8, Tool9, Tool10, Tool11, Tool12, Tool13, Tool14, Tool15, Tool16, Tool17, Tool18, Tool19, Tool20, Tool21, Tool22, Tool23, Tool24, Tool25, Tool26, Tool27, Tool28, Tool29, Tool30, Tool31, Tool32, Tool33, Tool34, Tool35, Tool36})
        Tool37.SharedProps.Caption = "Name"
        Tool38.SharedProps.Caption = "Description"
        Tool39.SharedProps.Caption = "Operating System"
        Tool40.SharedProps.Caption = "Operating System Version"
        Tool41.SharedProps.Caption = "Operating System Service Pack"
        Tool42.SharedProps.Caption = "Department"
        Tool43.SharedProps.Caption = "Department Number"
        Tool46.SharedProps.Caption = "Given Name"
        Tool49.SharedProps.Caption = "Home Directory"
        Tool59.SharedProps.Caption = "Home Drive"
        Tool63.SharedProps.Caption = "Home MDB"
        Tool64.SharedProps.Caption = "Home MTA"
        Tool65.SharedProps.Caption = "Is Critical System Object"
        Tool66.SharedProps.Caption = "E-mail"
        Tool67.SharedProps.Caption = "E-Mail Nickname"
        Tool68.SharedProps.Caption = "Managed By"
        Tool69.SharedProps.Caption = "Manager"
        Tool73.SharedProps.Caption = "Middle Name"
        Tool78.SharedProps.Caption = "Mobile Number"
        Tool79.SharedProps.Caption = "Organizational Unit"
        Tool80.SharedProps.Caption = "Pager Number"
        Tool81.SharedProps.Caption = "Last Name"
        Tool82.SharedProps.Caption = "Street"
        Tool83.SharedProps.Caption = "Street Address"
        Tool84.SharedProps.Caption = "Telephone Number"
        Tool85.SharedProps.Caption = "Printer Name"
        Tool87.SharedProps.Caption = "Display Name"
        Tool88.SharedProps.Caption = "Distinguished Name"
        Tool89.SharedProps.Caption = "Driver Name"
        Tool94.SharedProps.Caption = "Driver Version"
        Tool95.SharedProps.Caption = "Location"
        Tool97.SharedProps.Caption = "Port Name"
        Tool98.SharedProps.Caption = "Server Name"
        Tool99.SharedProps.Caption = "URL"
        Tool100.SharedProps.Caption = "UNC Name"
        Tool102.SharedProps.Caption = "Home Page"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Tool116.SharedProps.AppearancesSmall.Appearance = Appearance10
        Tool116.SharedProps.Caption = "Show Count"
        Tool116.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool117, Tool118, Tool119, Tool120, Tool121})
        Tool106.SharedProps.Caption = "Workstations"
        Tool107.SharedProps.Caption = "Servers"
        Tool108.SharedProps.Caption = "Users"
        Tool109.SharedProps.Caption = "Groups"
        Tool110.SharedProps.Caption = "Organizational Units"
        Me.ToolMan1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool48, Tool71, Tool51, Tool52, Tool53, Tool54, Tool55, Tool56, Tool57, Tool58, Tool60, Tool61, Tool62, Tool77, Tool37, Tool38, Tool39, Tool40, Tool41, Tool42, Tool43, Tool46, Tool49, Tool59, Tool63, Tool64, Tool65, Tool66, Tool67, Tool68, Tool69, Tool73, Tool78, Tool79, Tool80, Tool81, Tool82, Tool83, Tool84, Tool85, Tool87, Tool88, Tool89, Tool94, Tool95, Tool97, Tool98, Tool99, Tool100, Tool102, Tool116, Tool106, Tool107, Tool108, Tool109, Tool110})
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 486)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolMan1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(480, 0)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 486)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolMan1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(480, 0)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolMan1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 486)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(480, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolMan1
        '
        'sfd1
        '
        Me.sfd1.DefaultExt = "txt"
        Me.sfd1.Filter = "Text files (*.txt)|*.txt"
        Me.sfd1.Title = "Export Objects File"
        '
        'frmADExplorer
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(480, 486)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmADExplorer"
        Me.Text = "Active Directory Explorer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.treeAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtCurrentSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ToolMan1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents treeAD As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents imgObjects As System.Windows.Forms.ImageList
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToolMan1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtCurrentSelection As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtObjectsFound As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
End Class
