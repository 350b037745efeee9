Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Values", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ValueID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SpinEditorButton1 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuItems")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuItems")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Connect To")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Properties")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy Name")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Show Count")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All Items")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Computers")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Servers")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Domain Controllers")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only People")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Groups")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Global Groups")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Organizational Units")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All Items")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Computers")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Servers")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only People")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Groups")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Organizational Units")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Global Groups")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Only Domain Controllers")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Properties")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Connect To")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Props")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("department")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("departmentNumber")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Description")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("displayName")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("distinguishedName")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverName")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverVersion")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailNickname")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("givenName")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDirectory")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDrive")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMDB")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMTA")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("wWWHomePage")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("isCriticalSystemObject")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sn")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("location")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("managedBy")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("manager")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("middleName")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Name")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystem")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ou")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemServicePack")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemVersion")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pager")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("portName")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printerName")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("serverName")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("street")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("streetAddress")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("telephoneNumber")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("uNCName")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("url")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Name")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Description")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystem")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemVersion")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("operatingSystemServicePack")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("department")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("departmentNumber")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("givenName")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDirectory")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeDrive")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMDB")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("homeMTA")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("isCriticalSystemObject")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailNickname")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("managedBy")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("manager")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("middleName")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ou")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pager")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sn")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("street")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("streetAddress")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("telephoneNumber")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printerName")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("displayName")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("distinguishedName")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverName")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("driverVersion")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("location")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("portName")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("serverName")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("url")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("uNCName")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("wWWHomePage")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Show Count")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Workstations")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Servers")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Users")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Groups")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Organizational Units")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Workstations")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Servers")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Users")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Groups")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Organizational Units")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help Menu")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Help")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("De-Activate Product Key")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Help")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("De-Activate Product Key")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy Name")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ddUserStatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtUserName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtGroupName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ddComputerStatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.ddComputerRoles = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.txtComputerName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtPrinterName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtOUName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtAllItems = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnClearValues = New Infragistics.Win.Misc.UltraButton
        Me.grdValues = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsValues = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.ValueID = New System.Data.DataColumn
        Me.Value = New System.Data.DataColumn
        Me.btnImport = New Infragistics.Win.Misc.UltraButton
        Me.ddValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.ddModifier = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnSelectProp = New Infragistics.Win.Misc.UltraButton
        Me.txtWhereProperty = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.ddAdvFind = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.tabCon2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.btnSearch = New Infragistics.Win.Misc.UltraButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ddProps = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnBrowse = New Infragistics.Win.Misc.UltraButton
        Me.ddLookIn = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ddFind = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.treeAD = New Infragistics.Win.UltraWinTree.UltraTree
        Me.pnlOptions = New System.Windows.Forms.Panel
        Me.txtNumResults = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ddObjectLimit = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.lblShowHideOptions = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.imgObjects = New System.Windows.Forms.ImageList(Me.components)
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.tabConSearches = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.gbBottomControls = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblHelp = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ToolMan1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.ddUserStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ddComputerStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddComputerRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComputerName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.txtPrinterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.txtOUName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtAllItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.grdValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWhereProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAdvFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.tabCon2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCon2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.ddProps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLookIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.treeAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions.SuspendLayout()
        CType(Me.ddObjectLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.tabConSearches, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConSearches.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBottomControls.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.ToolMan1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ddUserStatus)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtUserName)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(288, 363)
        '
        'ddUserStatus
        '
        Me.ddUserStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddUserStatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddUserStatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "Any"
        ValueListItem1.DisplayText = "Any"
        ValueListItem12.DataValue = "Locked"
        ValueListItem12.DisplayText = "Locked"
        ValueListItem23.DataValue = "Not Locked"
        ValueListItem23.DisplayText = "Not Locked"
        ValueListItem34.DataValue = "Disabled"
        ValueListItem34.DisplayText = "Disabled"
        ValueListItem42.DataValue = "Active"
        ValueListItem42.DisplayText = "Active"
        ValueListItem43.DataValue = "Password Expired"
        ValueListItem43.DisplayText = "Password Expired"
        ValueListItem44.DataValue = "Password Never Expires"
        ValueListItem44.DisplayText = "Password Never Expires"
        Me.ddUserStatus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem12, ValueListItem23, ValueListItem34, ValueListItem42, ValueListItem43, ValueListItem44})
        Me.ddUserStatus.Location = New System.Drawing.Point(8, 80)
        Me.ddUserStatus.Name = "ddUserStatus"
        Me.ddUserStatus.Size = New System.Drawing.Size(274, 21)
        Me.ddUserStatus.SyncWithCurrencyManager = False
        Me.ddUserStatus.TabIndex = 9
        Me.ddUserStatus.Text = "Any"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 62)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Status:"
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUserName.Location = New System.Drawing.Point(8, 32)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(274, 21)
        Me.txtUserName.TabIndex = 1
        '
        'UltraLabel9
        '
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel9.TabIndex = 0
        Me.UltraLabel9.Text = "Name:"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtGroupName)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(288, 363)
        '
        'txtGroupName
        '
        Me.txtGroupName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGroupName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGroupName.Location = New System.Drawing.Point(8, 32)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(274, 21)
        Me.txtGroupName.TabIndex = 3
        '
        'UltraLabel11
        '
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel11.TabIndex = 2
        Me.UltraLabel11.Text = "Name:"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ddComputerStatus)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl4.Controls.Add(Me.ddComputerRoles)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl4.Controls.Add(Me.txtComputerName)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(288, 363)
        '
        'ddComputerStatus
        '
        Me.ddComputerStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddComputerStatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddComputerStatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem45.DataValue = "Any"
        ValueListItem45.DisplayText = "Any"
        ValueListItem46.DataValue = "Disabled"
        ValueListItem46.DisplayText = "Disabled"
        ValueListItem2.DataValue = "Active"
        ValueListItem2.DisplayText = "Active"
        Me.ddComputerStatus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem45, ValueListItem46, ValueListItem2})
        Me.ddComputerStatus.Location = New System.Drawing.Point(8, 128)
        Me.ddComputerStatus.Name = "ddComputerStatus"
        Me.ddComputerStatus.Size = New System.Drawing.Size(274, 21)
        Me.ddComputerStatus.SyncWithCurrencyManager = False
        Me.ddComputerStatus.TabIndex = 11
        Me.ddComputerStatus.Text = "Any"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(8, 110)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel14.TabIndex = 10
        Me.UltraLabel14.Text = "Status:"
        '
        'ddComputerRoles
        '
        Me.ddComputerRoles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddComputerRoles.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddComputerRoles.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "Any"
        ValueListItem3.DisplayText = "Any"
        ValueListItem4.DataValue = "Workstation"
        ValueListItem4.DisplayText = "Workstation"
        ValueListItem5.DataValue = "Workstation or Member Server"
        ValueListItem5.DisplayText = "Workstation or Member Server"
        ValueListItem6.DataValue = "Member Server"
        ValueListItem6.DisplayText = "Member Server"
        ValueListItem7.DataValue = "Member Server or Domain Controller"
        ValueListItem7.DisplayText = "Member Server or Domain Controller"
        ValueListItem8.DataValue = "Domain Controller"
        ValueListItem8.DisplayText = "Domain Controller"
        Me.ddComputerRoles.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.ddComputerRoles.Location = New System.Drawing.Point(8, 80)
        Me.ddComputerRoles.Name = "ddComputerRoles"
        Me.ddComputerRoles.Size = New System.Drawing.Size(274, 21)
        Me.ddComputerRoles.SyncWithCurrencyManager = False
        Me.ddComputerRoles.TabIndex = 7
        Me.ddComputerRoles.Text = "Any"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(8, 62)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel13.TabIndex = 6
        Me.UltraLabel13.Text = "Role:"
        '
        'txtComputerName
        '
        Me.txtComputerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComputerName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtComputerName.Location = New System.Drawing.Point(8, 32)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(274, 21)
        Me.txtComputerName.TabIndex = 5
        '
        'UltraLabel12
        '
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel12.TabIndex = 4
        Me.UltraLabel12.Text = "Name:"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.txtPrinterName)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(288, 363)
        '
        'txtPrinterName
        '
        Me.txtPrinterName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrinterName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPrinterName.Location = New System.Drawing.Point(8, 32)
        Me.txtPrinterName.Name = "txtPrinterName"
        Me.txtPrinterName.Size = New System.Drawing.Size(274, 21)
        Me.txtPrinterName.TabIndex = 3
        '
        'UltraLabel18
        '
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel18.TabIndex = 2
        Me.UltraLabel18.Text = "Name:"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtOUName)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(288, 363)
        '
        'txtOUName
        '
        Me.txtOUName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOUName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtOUName.Location = New System.Drawing.Point(8, 32)
        Me.txtOUName.Name = "txtOUName"
        Me.txtOUName.Size = New System.Drawing.Size(274, 21)
        Me.txtOUName.TabIndex = 3
        '
        'UltraLabel10
        '
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel10.TabIndex = 2
        Me.UltraLabel10.Text = "Name:"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtAllItems)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(288, 363)
        '
        'txtAllItems
        '
        Me.txtAllItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAllItems.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtAllItems.Location = New System.Drawing.Point(8, 32)
        Me.txtAllItems.Name = "txtAllItems"
        Me.txtAllItems.Size = New System.Drawing.Size(274, 21)
        Me.txtAllItems.TabIndex = 3
        '
        'UltraLabel19
        '
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel19.TabIndex = 2
        Me.UltraLabel19.Text = "Name:"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.btnClearValues)
        Me.UltraTabPageControl9.Controls.Add(Me.grdValues)
        Me.UltraTabPageControl9.Controls.Add(Me.btnImport)
        Me.UltraTabPageControl9.Controls.Add(Me.ddValue)
        Me.UltraTabPageControl9.Controls.Add(Me.txtValue)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl9.Controls.Add(Me.ddModifier)
        Me.UltraTabPageControl9.Controls.Add(Me.btnSelectProp)
        Me.UltraTabPageControl9.Controls.Add(Me.txtWhereProperty)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl9.Controls.Add(Me.ddAdvFind)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(288, 363)
        '
        'btnClearValues
        '
        Me.btnClearValues.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearValues.Appearance = Appearance1
        Me.btnClearValues.Location = New System.Drawing.Point(210, 240)
        Me.btnClearValues.Name = "btnClearValues"
        Me.btnClearValues.Size = New System.Drawing.Size(75, 23)
        Me.btnClearValues.TabIndex = 27
        Me.btnClearValues.Text = "Clear List"
        '
        'grdValues
        '
        Me.grdValues.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdValues.DataMember = "Values"
        Me.grdValues.DataSource = Me.dsValues
        Me.grdValues.DisplayLayout.AddNewBox.Prompt = "Add..."
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdValues.DisplayLayout.Appearance = Appearance12
        Me.grdValues.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 54
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 173
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.grdValues.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdValues.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdValues.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.Color.White
        Me.grdValues.DisplayLayout.Override.AddRowAppearance = Appearance23
        Me.grdValues.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.grdValues.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.grdValues.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Me.grdValues.DisplayLayout.Override.CellPadding = 3
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(182, Byte), Integer))
        Appearance45.TextHAlignAsString = "Left"
        Me.grdValues.DisplayLayout.Override.HeaderAppearance = Appearance45
        Appearance56.BorderColor = System.Drawing.Color.LightGray
        Appearance56.FontData.BoldAsString = "False"
        Appearance56.TextVAlignAsString = "Middle"
        Me.grdValues.DisplayLayout.Override.RowAppearance = Appearance56
        Me.grdValues.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance59.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance59.BorderColor = System.Drawing.Color.Black
        Appearance59.ForeColor = System.Drawing.Color.Black
        Me.grdValues.DisplayLayout.Override.SelectedRowAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance60.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.grdValues.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
        Me.grdValues.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.grdValues.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grdValues.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdValues.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdValues.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdValues.Location = New System.Drawing.Point(8, 208)
        Me.grdValues.Name = "grdValues"
        Me.grdValues.Size = New System.Drawing.Size(194, 152)
        Me.grdValues.TabIndex = 26
        '
        'dsValues
        '
        Me.dsValues.DataSetName = "dsValues"
        Me.dsValues.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsValues.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.ValueID, Me.Value})
        Me.DataTable1.TableName = "Values"
        '
        'ValueID
        '
        Me.ValueID.AllowDBNull = False
        Me.ValueID.AutoIncrement = True
        Me.ValueID.ColumnName = "ValueID"
        Me.ValueID.DataType = GetType(Integer)
        Me.ValueID.ReadOnly = True
        '
        'Value
        '
        Me.Value.ColumnName = "Value"
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Me.btnImport.Appearance = Appearance61
        Me.btnImport.Location = New System.Drawing.Point(210, 208)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 10
        Me.btnImport.Text = "Import..."
        '
        'ddValue
        '
        Me.ddValue.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddValue.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem9.DataValue = 0
        ValueListItem9.DisplayText = "A Value"
        ValueListItem10.DataValue = 1
        ValueListItem10.DisplayText = "A List of Values"
        Me.ddValue.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10})
        Me.ddValue.Location = New System.Drawing.Point(8, 160)
        Me.ddValue.Name = "ddValue"
        Me.ddValue.Size = New System.Drawing.Size(128, 21)
        Me.ddValue.SyncWithCurrencyManager = False
        Me.ddValue.TabIndex = 11
        Me.ddValue.Text = "A Value"
        '
        'txtValue
        '
        Me.txtValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValue.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtValue.Location = New System.Drawing.Point(8, 208)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(274, 21)
        Me.txtValue.TabIndex = 9
        '
        'UltraLabel22
        '
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(8, 190)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel22.TabIndex = 8
        Me.UltraLabel22.Text = "Value(s):"
        '
        'ddModifier
        '
        Me.ddModifier.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddModifier.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem11.DataValue = 0
        ValueListItem11.DisplayText = "Equals"
        ValueListItem13.DataValue = 1
        ValueListItem13.DisplayText = "Starts With"
        ValueListItem14.DataValue = 2
        ValueListItem14.DisplayText = "Contains"
        ValueListItem15.DataValue = 3
        ValueListItem15.DisplayText = "Ends With"
        ValueListItem16.DataValue = 4
        ValueListItem16.DisplayText = "Not Equal"
        Me.ddModifier.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16})
        Me.ddModifier.Location = New System.Drawing.Point(8, 120)
        Me.ddModifier.Name = "ddModifier"
        Me.ddModifier.Size = New System.Drawing.Size(128, 21)
        Me.ddModifier.SyncWithCurrencyManager = False
        Me.ddModifier.TabIndex = 7
        Me.ddModifier.Text = "Equals"
        '
        'btnSelectProp
        '
        Me.btnSelectProp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Appearance2.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.btnSelectProp.Appearance = Appearance2
        Me.btnSelectProp.Location = New System.Drawing.Point(258, 79)
        Me.btnSelectProp.Name = "btnSelectProp"
        Me.btnSelectProp.Size = New System.Drawing.Size(24, 23)
        Me.btnSelectProp.TabIndex = 6
        '
        'txtWhereProperty
        '
        Me.txtWhereProperty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWhereProperty.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWhereProperty.Location = New System.Drawing.Point(8, 80)
        Me.txtWhereProperty.Name = "txtWhereProperty"
        Me.txtWhereProperty.Size = New System.Drawing.Size(242, 21)
        Me.txtWhereProperty.TabIndex = 5
        '
        'UltraLabel21
        '
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(8, 62)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel21.TabIndex = 4
        Me.UltraLabel21.Text = "Where Property:"
        '
        'ddAdvFind
        '
        Me.ddAdvFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddAdvFind.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddAdvFind.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Appearance3.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ValueListItem17.Appearance = Appearance3
        ValueListItem17.DataValue = 2
        ValueListItem17.DisplayText = "Users"
        Appearance4.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ValueListItem18.Appearance = Appearance4
        ValueListItem18.DataValue = 3
        ValueListItem18.DisplayText = "Groups"
        Appearance5.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ValueListItem19.Appearance = Appearance5
        ValueListItem19.DataValue = 1
        ValueListItem19.DisplayText = "Computers"
        Appearance6.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ValueListItem20.Appearance = Appearance6
        ValueListItem20.DataValue = 8
        ValueListItem20.DisplayText = "Servers"
        Appearance7.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ValueListItem21.Appearance = Appearance7
        ValueListItem21.DataValue = 9
        ValueListItem21.DisplayText = "Domain Controllers"
        Appearance8.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ValueListItem22.Appearance = Appearance8
        ValueListItem22.DataValue = 11
        ValueListItem22.DisplayText = "Printers"
        Appearance9.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ValueListItem24.Appearance = Appearance9
        ValueListItem24.DataValue = 0
        ValueListItem24.DisplayText = "Organizational Units"
        Appearance10.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ValueListItem25.Appearance = Appearance10
        ValueListItem25.DataValue = 10
        ValueListItem25.DisplayText = "All Items"
        Me.ddAdvFind.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem24, ValueListItem25})
        Me.ddAdvFind.Location = New System.Drawing.Point(8, 32)
        Me.ddAdvFind.Name = "ddAdvFind"
        Me.ddAdvFind.Size = New System.Drawing.Size(274, 21)
        Me.ddAdvFind.SyncWithCurrencyManager = False
        Me.ddAdvFind.TabIndex = 2
        Me.ddAdvFind.Text = "Computers"
        '
        'UltraLabel20
        '
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(8, 14)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel20.TabIndex = 3
        Me.UltraLabel20.Text = "Find:"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(308, 680)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel12)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(308, 680)
        Me.Panel7.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.tabCon2)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 195)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel12.Size = New System.Drawing.Size(308, 405)
        Me.Panel12.TabIndex = 4
        '
        'tabCon2
        '
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.TextHAlignAsString = "Left"
        Me.tabCon2.Appearance = Appearance11
        Me.tabCon2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl3)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl4)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl5)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl6)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl7)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl8)
        Me.tabCon2.Controls.Add(Me.UltraTabPageControl9)
        Me.tabCon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCon2.Location = New System.Drawing.Point(8, 8)
        Me.tabCon2.MinTabWidth = 125
        Me.tabCon2.Name = "tabCon2"
        Me.tabCon2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tabCon2.Size = New System.Drawing.Size(292, 389)
        Me.tabCon2.TabIndex = 3
        Me.tabCon2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        UltraTab1.Appearance = Appearance13
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Users"
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor = System.Drawing.Color.DarkGray
        UltraTab2.Appearance = Appearance14
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Groups"
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        UltraTab3.Appearance = Appearance15
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Computers"
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        UltraTab4.Appearance = Appearance16
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Printers"
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        UltraTab5.Appearance = Appearance17
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Organizational Units"
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        UltraTab6.Appearance = Appearance18
        UltraTab6.TabPage = Me.UltraTabPageControl8
        UltraTab6.Text = "All Items"
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BorderColor = System.Drawing.Color.DarkGray
        UltraTab7.Appearance = Appearance19
        UltraTab7.TabPage = Me.UltraTabPageControl9
        UltraTab7.Text = "Advanced Query"
        Me.tabCon2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(288, 363)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.btnSearch)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 600)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(308, 80)
        Me.Panel10.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnSearch.Location = New System.Drawing.Point(8, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 23)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Search Now"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.ddProps)
        Me.Panel9.Controls.Add(Me.btnBrowse)
        Me.Panel9.Controls.Add(Me.ddLookIn)
        Me.Panel9.Controls.Add(Me.UltraLabel6)
        Me.Panel9.Controls.Add(Me.UltraLabel1)
        Me.Panel9.Controls.Add(Me.ddFind)
        Me.Panel9.Controls.Add(Me.UltraLabel5)
        Me.Panel9.Controls.Add(Me.Panel8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.Panel9.Size = New System.Drawing.Size(308, 195)
        Me.Panel9.TabIndex = 1
        '
        'ddProps
        '
        Me.ddProps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddProps.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddProps.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem26.DataValue = "Most Common"
        ValueListItem27.DataValue = "All Properties"
        Me.ddProps.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27})
        Me.ddProps.Location = New System.Drawing.Point(8, 165)
        Me.ddProps.Name = "ddProps"
        Me.ddProps.Size = New System.Drawing.Size(292, 21)
        Me.ddProps.SyncWithCurrencyManager = False
        Me.ddProps.TabIndex = 10
        Me.ddProps.Text = "Most Common"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.AutoSize = True
        Me.btnBrowse.Location = New System.Drawing.Point(279, 120)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(24, 24)
        Me.btnBrowse.TabIndex = 7
        Me.btnBrowse.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnBrowse, "Browse for Search Location")
        '
        'ddLookIn
        '
        Me.ddLookIn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddLookIn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddLookIn.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ddLookIn.Location = New System.Drawing.Point(8, 121)
        Me.ddLookIn.Name = "ddLookIn"
        Me.ddLookIn.Size = New System.Drawing.Size(266, 21)
        Me.ddLookIn.SyncWithCurrencyManager = False
        Me.ddLookIn.TabIndex = 3
        '
        'UltraLabel6
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance20
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 97)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(292, 24)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Look In:"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 148)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(292, 23)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Properties to Return:"
        '
        'ddFind
        '
        Me.ddFind.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddFind.Dock = System.Windows.Forms.DockStyle.Top
        Me.ddFind.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Appearance21.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ValueListItem28.Appearance = Appearance21
        ValueListItem28.DataValue = 2
        ValueListItem28.DisplayText = "Users"
        Appearance22.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ValueListItem29.Appearance = Appearance22
        ValueListItem29.DataValue = 3
        ValueListItem29.DisplayText = "Groups"
        Appearance24.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ValueListItem30.Appearance = Appearance24
        ValueListItem30.DataValue = 1
        ValueListItem30.DisplayText = "Computers"
        Appearance25.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ValueListItem31.Appearance = Appearance25
        ValueListItem31.DataValue = 11
        ValueListItem31.DisplayText = "Printers"
        Appearance26.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ValueListItem32.Appearance = Appearance26
        ValueListItem32.DataValue = 0
        ValueListItem32.DisplayText = "Organizational Units"
        Appearance27.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ValueListItem33.Appearance = Appearance27
        ValueListItem33.DataValue = 10
        ValueListItem33.DisplayText = "All Items"
        Appearance28.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ValueListItem35.Appearance = Appearance28
        ValueListItem35.DataValue = 15
        ValueListItem35.DisplayText = "Advanced Query"
        Me.ddFind.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem35})
        Me.ddFind.Location = New System.Drawing.Point(8, 76)
        Me.ddFind.Name = "ddFind"
        Me.ddFind.Size = New System.Drawing.Size(292, 21)
        Me.ddFind.SyncWithCurrencyManager = False
        Me.ddFind.TabIndex = 1
        Me.ddFind.Text = "Computers"
        '
        'UltraLabel5
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance29
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 52)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(292, 24)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "Query for:"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.UltraLabel4)
        Me.Panel8.Controls.Add(Me.UltraLabel3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(8, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 16, 0, 0)
        Me.Panel8.Size = New System.Drawing.Size(292, 52)
        Me.Panel8.TabIndex = 0
        '
        'UltraLabel4
        '
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.DarkGray
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(292, 1)
        Me.UltraLabel4.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance30.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance30
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(292, 24)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Search for Active Directory Objects"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(308, 680)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.treeAD)
        Me.Panel13.Controls.Add(Me.pnlOptions)
        Me.Panel13.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Panel13.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Panel13.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Panel13.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.Panel13.Size = New System.Drawing.Size(308, 680)
        Me.Panel13.TabIndex = 0
        '
        'treeAD
        '
        Me.ToolMan1.SetContextMenuUltra(Me.treeAD, "mnuItems")
        Me.treeAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeAD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeAD.HideSelection = False
        Me.treeAD.Location = New System.Drawing.Point(8, 160)
        Me.treeAD.Name = "treeAD"
        UltraTreeNode1.Key = "Root"
        UltraTreeNode1.LeftImages.Add(resources.GetObject("UltraTreeNode1.LeftImages"))
        UltraTreeNode1.Text = "Root"
        Me.treeAD.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.treeAD.Override = Override1
        Me.treeAD.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.treeAD.Size = New System.Drawing.Size(292, 512)
        Me.treeAD.TabIndex = 8
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.txtNumResults)
        Me.pnlOptions.Controls.Add(Me.UltraCheckEditor1)
        Me.pnlOptions.Controls.Add(Me.ddObjectLimit)
        Me.pnlOptions.Controls.Add(Me.UltraLabel15)
        Me.pnlOptions.Controls.Add(Me.Panel15)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(8, 0)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(292, 160)
        Me.pnlOptions.TabIndex = 13
        '
        'txtNumResults
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.txtNumResults.Appearance = Appearance47
        Me.txtNumResults.ButtonsRight.Add(SpinEditorButton1)
        Me.txtNumResults.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNumResults.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.txtNumResults.Enabled = False
        Me.txtNumResults.InputMask = "nnnnn"
        Me.txtNumResults.Location = New System.Drawing.Point(16, 128)
        Me.txtNumResults.MaxValue = 99999
        Me.txtNumResults.MinValue = 0
        Me.txtNumResults.Name = "txtNumResults"
        Me.txtNumResults.PromptChar = " "c
        Me.txtNumResults.Size = New System.Drawing.Size(88, 20)
        Me.txtNumResults.TabIndex = 5
        Me.txtNumResults.Text = "500"
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.GlyphStyle = Infragistics.Win.GlyphStyle.Office2007
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(0, 104)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(200, 20)
        Me.UltraCheckEditor1.TabIndex = 4
        Me.UltraCheckEditor1.Text = "Limit Results to:"
        Me.UltraCheckEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ddObjectLimit
        '
        Me.ddObjectLimit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ddObjectLimit.Dock = System.Windows.Forms.DockStyle.Top
        Me.ddObjectLimit.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Appearance48.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        ValueListItem36.Appearance = Appearance48
        ValueListItem36.DataValue = 2
        ValueListItem36.DisplayText = "Users"
        Appearance49.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        ValueListItem37.Appearance = Appearance49
        ValueListItem37.DataValue = 3
        ValueListItem37.DisplayText = "Groups"
        Appearance50.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        ValueListItem38.Appearance = Appearance50
        ValueListItem38.DataValue = 1
        ValueListItem38.DisplayText = "Computers"
        Appearance51.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        ValueListItem39.Appearance = Appearance51
        ValueListItem39.DataValue = 11
        ValueListItem39.DisplayText = "Printers"
        Appearance52.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ValueListItem40.Appearance = Appearance52
        ValueListItem40.DataValue = 0
        ValueListItem40.DisplayText = "Organizational Units"
        Appearance53.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        ValueListItem41.Appearance = Appearance53
        ValueListItem41.DataValue = 10
        ValueListItem41.DisplayText = "All Items"
        Me.ddObjectLimit.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41})
        Me.ddObjectLimit.Location = New System.Drawing.Point(0, 76)
        Me.ddObjectLimit.Name = "ddObjectLimit"
        Me.ddObjectLimit.Size = New System.Drawing.Size(292, 21)
        Me.ddObjectLimit.SyncWithCurrencyManager = False
        Me.ddObjectLimit.TabIndex = 3
        Me.ddObjectLimit.Text = "All Items"
        '
        'UltraLabel15
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance54
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel15.Location = New System.Drawing.Point(0, 52)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(292, 24)
        Me.UltraLabel15.TabIndex = 2
        Me.UltraLabel15.Text = "Limit Objects to:"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.lblShowHideOptions)
        Me.Panel15.Controls.Add(Me.UltraLabel16)
        Me.Panel15.Controls.Add(Me.UltraLabel17)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(0, 16, 0, 0)
        Me.Panel15.Size = New System.Drawing.Size(292, 52)
        Me.Panel15.TabIndex = 6
        '
        'lblShowHideOptions
        '
        Appearance55.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblShowHideOptions.Appearance = Appearance55
        Appearance57.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance57.FontData.UnderlineAsString = "True"
        Me.lblShowHideOptions.HotTrackAppearance = Appearance57
        Me.lblShowHideOptions.Location = New System.Drawing.Point(184, 16)
        Me.lblShowHideOptions.Name = "lblShowHideOptions"
        Me.lblShowHideOptions.Size = New System.Drawing.Size(100, 23)
        Me.lblShowHideOptions.TabIndex = 7
        Me.lblShowHideOptions.Text = "Hide Options"
        Me.lblShowHideOptions.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel16
        '
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.DarkGray
        Me.UltraLabel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel16.Location = New System.Drawing.Point(0, 40)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(292, 1)
        Me.UltraLabel16.TabIndex = 1
        '
        'UltraLabel17
        '
        Appearance58.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance58
        Me.UltraLabel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.InnerBorderPadding = New System.Drawing.Size(8, 0)
        Me.UltraLabel17.Location = New System.Drawing.Point(0, 16)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(292, 24)
        Me.UltraLabel17.TabIndex = 0
        Me.UltraLabel17.Text = "Explorer Options"
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(300, 0)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 672)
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
        Me.imgObjects.Images.SetKeyName(9, "")
        Me.imgObjects.Images.SetKeyName(10, "")
        Me.imgObjects.Images.SetKeyName(11, "UsersDis.gif")
        Me.imgObjects.Images.SetKeyName(12, "ComputersDis.gif")
        Me.imgObjects.Images.SetKeyName(13, "ServersDis.gif")
        Me.imgObjects.Images.SetKeyName(14, "DCDis.gif")
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(8, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(292, 0)
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(8, 672)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(292, 0)
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(8, 0)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 672)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1046, 783)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Splitter1)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1046, 703)
        Me.Panel3.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.Panel14)
        Me.Panel6.Controls.Add(Me.Panel11)
        Me.Panel6.Controls.Add(Me.UltraPictureBox2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(315, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel6.Size = New System.Drawing.Size(731, 703)
        Me.Panel6.TabIndex = 4
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.tabConSearches)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(4, 40)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(0, 0, 0, 24)
        Me.Panel14.Size = New System.Drawing.Size(723, 659)
        Me.Panel14.TabIndex = 2
        '
        'tabConSearches
        '
        Me.tabConSearches.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tabConSearches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabConSearches.Location = New System.Drawing.Point(0, 0)
        Me.tabConSearches.Name = "tabConSearches"
        Me.tabConSearches.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tabConSearches.Size = New System.Drawing.Size(723, 635)
        Me.tabConSearches.TabIndex = 0
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(719, 612)
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.UltraLabel7)
        Me.Panel11.Controls.Add(Me.UltraLabel8)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(4, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(723, 36)
        Me.Panel11.TabIndex = 1
        '
        'UltraLabel7
        '
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.DarkGray
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 24)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(723, 1)
        Me.UltraLabel7.TabIndex = 1
        '
        'UltraLabel8
        '
        Appearance31.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance31
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.InnerBorderPadding = New System.Drawing.Size(8, 0)
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(723, 24)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Text = "Search Results"
        '
        'UltraPictureBox2
        '
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Location = New System.Drawing.Point(400, 280)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(100, 50)
        Me.UltraPictureBox2.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(312, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 703)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.UltraTabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Panel4.Size = New System.Drawing.Size(312, 703)
        Me.Panel4.TabIndex = 2
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.White
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(310, 703)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 0
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Query"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Explorer"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(308, 680)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbBottomControls)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1046, 80)
        Me.Panel2.TabIndex = 0
        '
        'gbBottomControls
        '
        Me.gbBottomControls.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.gbBottomControls.Controls.Add(Me.Panel5)
        Me.gbBottomControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBottomControls.Location = New System.Drawing.Point(0, 0)
        Me.gbBottomControls.Name = "gbBottomControls"
        Me.gbBottomControls.Size = New System.Drawing.Size(1046, 80)
        Me.gbBottomControls.TabIndex = 7
        Me.gbBottomControls.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.lblHelp)
        Me.Panel5.Controls.Add(Me.UltraPictureBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(1, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1044, 79)
        Me.Panel5.TabIndex = 6
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.lblHelp.Appearance = Appearance32
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance33.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance33.FontData.UnderlineAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblHelp.HotTrackAppearance = Appearance33
        Me.lblHelp.Location = New System.Drawing.Point(1001, 12)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(32, 17)
        Me.lblHelp.TabIndex = 7
        Me.lblHelp.Text = "Help"
        Me.lblHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.AutoSize = True
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(316, 68)
        Me.UltraPictureBox1.TabIndex = 5
        '
        'sfd1
        '
        Me.sfd1.DefaultExt = "txt"
        Me.sfd1.Filter = "Text files (*.txt)|*.txt"
        Me.sfd1.Title = "Export Objects File"
        '
        'ofd1
        '
        Me.ofd1.Filter = "Text Files (*.txt)|*.txt"
        Me.ofd1.Title = "List of Values"
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1046, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolMan1
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 783)
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1046, 0)
        Me._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolMan1
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 783)
        Me._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolMan1
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1046, 0)
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 783)
        Me._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolMan1
        '
        'ToolMan1
        '
        Me.ToolMan1.DesignerFlags = 1
        Me.ToolMan1.DockWithinContainer = Me
        Me.ToolMan1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ToolMan1.ImageListSmall = Me.imgObjects
        Me.ToolMan1.ShowFullMenusDelay = 500
        Me.ToolMan1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1})
        UltraToolbar1.Text = "Toolbar1"
        UltraToolbar1.Visible = False
        Me.ToolMan1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool2.SharedProps.Caption = "mnuItems"
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool34.InstanceProps.IsFirstInGroup = True
        ButtonTool45.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool23, ButtonTool34, ButtonTool45, PopupMenuTool3, PopupMenuTool4})
        PopupMenuTool5.SharedProps.Caption = "Export"
        ButtonTool67.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool56, ButtonTool67, ButtonTool78, ButtonTool89, ButtonTool100, ButtonTool2, ButtonTool13, ButtonTool15})
        ButtonTool16.SharedProps.Caption = "All Items..."
        Appearance35.Image = 4
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance35
        ButtonTool17.SharedProps.Caption = "Only Workstations..."
        Appearance36.Image = 3
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance36
        ButtonTool18.SharedProps.Caption = "Only Servers..."
        Appearance37.Image = 8
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance37
        ButtonTool19.SharedProps.Caption = "Only Users..."
        Appearance38.Image = 7
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance38
        ButtonTool20.SharedProps.Caption = "Only Groups..."
        Appearance39.Image = 1
        ButtonTool21.SharedProps.AppearancesSmall.Appearance = Appearance39
        ButtonTool21.SharedProps.Caption = "Only Organizational Units..."
        Appearance40.Image = 5
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance40
        ButtonTool22.SharedProps.Caption = "Only Global Groups..."
        Appearance41.Image = 2
        ButtonTool24.SharedProps.AppearancesSmall.Appearance = Appearance41
        ButtonTool24.SharedProps.Caption = "Only Domain Controllers..."
        Appearance42.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ButtonTool25.SharedProps.AppearancesSmall.Appearance = Appearance42
        ButtonTool25.SharedProps.Caption = "Properties"
        Appearance43.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ButtonTool26.SharedProps.AppearancesSmall.Appearance = Appearance43
        ButtonTool26.SharedProps.Caption = "Refresh"
        ButtonTool27.SharedProps.Caption = "Connect To..."
        PopupMenuTool6.SharedProps.Caption = "Props"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66})
        ButtonTool68.SharedProps.Caption = "Name"
        ButtonTool69.SharedProps.Caption = "Description"
        ButtonTool70.SharedProps.Caption = "Operating System"
        ButtonTool71.SharedProps.Caption = "Operating System Version"
        ButtonTool72.SharedProps.Caption = "Operating System Service Pack"
        ButtonTool73.SharedProps.Caption = "Department"
        ButtonTool74.SharedProps.Caption = "Department Number"
        ButtonTool75.SharedProps.Caption = "Given Name"
        ButtonTool76.SharedProps.Caption = "Home Directory"
        ButtonTool77.SharedProps.Caption = "Home Drive"
        ButtonTool79.SharedProps.Caption = "Home MDB"
        ButtonTool80.SharedProps.Caption = "Home MTA"
        ButtonTool81.SharedProps.Caption = "Is Critical System Object"
        ButtonTool82.SharedProps.Caption = "E-mail"
        ButtonTool83.SharedProps.Caption = "E-Mail Nickname"
        ButtonTool84.SharedProps.Caption = "Managed By"
        ButtonTool85.SharedProps.Caption = "Manager"
        ButtonTool86.SharedProps.Caption = "Middle Name"
        ButtonTool87.SharedProps.Caption = "Mobile Number"
        ButtonTool88.SharedProps.Caption = "Organizational Unit"
        ButtonTool90.SharedProps.Caption = "Pager Number"
        ButtonTool91.SharedProps.Caption = "Last Name"
        ButtonTool92.SharedProps.Caption = "Street"
        ButtonTool93.SharedProps.Caption = "Street Address"
        ButtonTool94.SharedProps.Caption = "Telephone Number"
        ButtonTool95.SharedProps.Caption = "Printer Name"
        ButtonTool96.SharedProps.Caption = "Display Name"
        ButtonTool97.SharedProps.Caption = "Distinguished Name"
        ButtonTool98.SharedProps.Caption = "Driver Name"
        ButtonTool99.SharedProps.Caption = "Driver Version"
        ButtonTool101.SharedProps.Caption = "Location"
        ButtonTool102.SharedProps.Caption = "Port Name"
        ButtonTool103.SharedProps.Caption = "Server Name"
        ButtonTool104.SharedProps.Caption = "URL"
        ButtonTool105.SharedProps.Caption = "UNC Name"
        ButtonTool106.SharedProps.Caption = "Home Page"
        Appearance44.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        PopupMenuTool7.SharedProps.AppearancesSmall.Appearance = Appearance44
        PopupMenuTool7.SharedProps.Caption = "Show Count"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool3})
        ButtonTool4.SharedProps.Caption = "Workstations"
        ButtonTool5.SharedProps.Caption = "Servers"
        ButtonTool6.SharedProps.Caption = "Users"
        ButtonTool7.SharedProps.Caption = "Groups"
        ButtonTool8.SharedProps.Caption = "Organizational Units"
        PopupMenuTool8.SharedProps.Caption = "Help Menu"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10})
        ButtonTool11.SharedProps.Caption = "Launch Help"
        ButtonTool12.SharedProps.Caption = "De-Activate Product Key"
        Appearance46.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance46
        ButtonTool14.SharedProps.Caption = "Copy Name"
        Me.ToolMan1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool5, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, PopupMenuTool6, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, PopupMenuTool7, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool8, ButtonTool11, ButtonTool12, ButtonTool14})
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1046, 783)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "Active Directory Query Utility Trial - 2008.3 - Example Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.ddUserStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.ddComputerStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddComputerRoles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComputerName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.txtPrinterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.txtOUName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtAllItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.grdValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddModifier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWhereProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAdvFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.tabCon2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCon2.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.ddProps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLookIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.treeAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        CType(Me.ddObjectLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        CType(Me.tabConSearches, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConSearches.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.gbBottomControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBottomControls.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.ToolMan1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
