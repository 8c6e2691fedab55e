Partial Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperTabItemColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabItemColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemColorTable()
        Dim SuperTabColorStates1 As DevComponents.DotNetBar.Rendering.SuperTabColorStates = New DevComponents.DotNetBar.Rendering.SuperTabColorStates()
        Dim SuperTabItemStateColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemStateColorTable2 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable2 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UI))
        Dim SuperTabItemColorTable2 As DevComponents.DotNetBar.Rendering.SuperTabItemColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemColorTable()
        Dim SuperTabColorStates2 As DevComponents.DotNetBar.Rendering.SuperTabColorStates = New DevComponents.DotNetBar.Rendering.SuperTabColorStates()
        Dim SuperTabItemStateColorTable3 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable3 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemStateColorTable4 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable4 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemColorTable3 As DevComponents.DotNetBar.Rendering.SuperTabItemColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemColorTable()
        Dim SuperTabColorStates3 As DevComponents.DotNetBar.Rendering.SuperTabColorStates = New DevComponents.DotNetBar.Rendering.SuperTabColorStates()
        Dim SuperTabItemStateColorTable5 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable5 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemStateColorTable6 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable6 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemColorTable4 As DevComponents.DotNetBar.Rendering.SuperTabItemColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemColorTable()
        Dim SuperTabColorStates4 As DevComponents.DotNetBar.Rendering.SuperTabColorStates = New DevComponents.DotNetBar.Rendering.SuperTabColorStates()
        Dim SuperTabItemStateColorTable7 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable7 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim SuperTabItemStateColorTable8 As DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable = New DevComponents.DotNetBar.Rendering.SuperTabItemStateColorTable()
        Dim SuperTabLinearGradientColorTable8 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Me.mnuJunk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenContainingFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuIgnore = New System.Windows.Forms.ToolStripMenuItem()
        Me.IgnoreSpecificProgramsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveJunkList = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalysisWorker = New System.ComponentModel.BackgroundWorker()
        Me.lbStatus = New System.Windows.Forms.Label()
        Me.PrimaryTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlToolsBackground = New System.Windows.Forms.Panel()
        Me.pnlToolsInner = New System.Windows.Forms.Panel()
        Me.ToolsTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.pnlStartup = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabStartup = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabPanelPlugins = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlPluginsBackground = New System.Windows.Forms.Panel()
        Me.lblNoPluginsLink = New System.Windows.Forms.LinkLabel()
        Me.lblNoPlugin = New System.Windows.Forms.Label()
        Me.picClosePlugin = New System.Windows.Forms.PictureBox()
        Me.lvTools = New System.Windows.Forms.ListView()
        Me.ExecutableImages = New System.Windows.Forms.ImageList(Me.components)
        Me.tabTools = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlProcess = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabProcess = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlUninstaller = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabUninstaller = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlDuplicate = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabDuplicate = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabSystemTools = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlScanBackground = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.pnlScanInner = New System.Windows.Forms.Panel()
        Me.btnScan = New DevComponents.DotNetBar.ButtonX()
        Me.btnDrive = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFolder = New DevComponents.DotNetBar.ButtonItem()
        Me.lb = New System.Windows.Forms.ListView()
        Me.JunkIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSettings = New System.Windows.Forms.Panel()
        Me.lblScanResults = New System.Windows.Forms.Label()
        Me.lblResults = New System.Windows.Forms.Label()
        Me.boxFolders = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxMisc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxRecent = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxDumps = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxLogs = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxCache = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxHistory = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxCookies = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxFolderConfig = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxGames = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxThumbs = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxMac = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxRecycle = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxTemp = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.tabCleaner = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlAnalysis = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabAnalysis = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlOptionsBackground = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OptionsTabsControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlSettingsBackground = New System.Windows.Forms.Panel()
        Me.pnlSettingsInner = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDriveMode = New System.Windows.Forms.ComboBox()
        Me.groupAdvanced = New System.Windows.Forms.GroupBox()
        Me.boxDebug = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSaveLang = New DevComponents.DotNetBar.ButtonX()
        Me.boxPreserveUISize = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.groupUpdate = New System.Windows.Forms.GroupBox()
        Me.pnlProClubSettings = New System.Windows.Forms.Panel()
        Me.lblConfirm = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.btnCheckEmail = New DevComponents.DotNetBar.ButtonX()
        Me.boxAutoUpdate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxSync = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lnkUpdateCheck = New System.Windows.Forms.LinkLabel()
        Me.tabSettings = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlInclusionBackground = New System.Windows.Forms.Panel()
        Me.pnlScanInclusions = New System.Windows.Forms.Panel()
        Me.lbInclude = New System.Windows.Forms.ListBox()
        Me.pnlInclusionSidebar = New System.Windows.Forms.Panel()
        Me.groupAddInclusion = New System.Windows.Forms.GroupBox()
        Me.btnMountDirectory = New DevComponents.DotNetBar.ButtonX()
        Me.btnIncludeFile = New DevComponents.DotNetBar.ButtonX()
        Me.btnIncludeFolder = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnEditInclusionText = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearInclusions = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemoveInclusion = New DevComponents.DotNetBar.ButtonX()
        Me.tabInclusions = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlExclusionBackground = New System.Windows.Forms.Panel()
        Me.pnlScanExclusions = New System.Windows.Forms.Panel()
        Me.lbIgnore = New System.Windows.Forms.ListBox()
        Me.pnlExclusionSidebar = New System.Windows.Forms.Panel()
        Me.groupAddExclusions = New System.Windows.Forms.GroupBox()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnProgramIgnore = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddFolder = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnTextEdit = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemove = New DevComponents.DotNetBar.ButtonX()
        Me.tabIgnore = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlBrowserBackground = New System.Windows.Forms.Panel()
        Me.pnlBrowserForeground = New System.Windows.Forms.Panel()
        Me.CreditsBrowser = New System.Windows.Forms.WebBrowser()
        Me.tabCredits = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabOptions = New DevComponents.DotNetBar.SuperTabItem()
        Me.lblTitle = New DevComponents.DotNetBar.LabelItem()
        Me.swiSimpleMode = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.btnGetPro = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tooltip_translated = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.tooltip_returns_tag = New System.Windows.Forms.ToolTip(Me.components)
        Me.DeleteWorker = New System.ComponentModel.BackgroundWorker()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.StyleManagerAmbient1 = New DevComponents.DotNetBar.StyleManagerAmbient(Me.components)
        Me.ProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.mnuJunk.SuspendLayout()
        CType(Me.PrimaryTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrimaryTabControl.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.pnlToolsBackground.SuspendLayout()
        Me.pnlToolsInner.SuspendLayout()
        CType(Me.ToolsTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolsTabControl.SuspendLayout()
        Me.tabPanelPlugins.SuspendLayout()
        Me.pnlPluginsBackground.SuspendLayout()
        CType(Me.picClosePlugin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.pnlScanBackground.SuspendLayout()
        Me.pnlScanInner.SuspendLayout()
        Me.pnlSettings.SuspendLayout()
        Me.SuperTabControlPanel9.SuspendLayout()
        Me.pnlOptionsBackground.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.OptionsTabsControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTabsControl.SuspendLayout()
        Me.SuperTabControlPanel16.SuspendLayout()
        Me.pnlSettingsBackground.SuspendLayout()
        Me.pnlSettingsInner.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.groupAdvanced.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.groupUpdate.SuspendLayout()
        Me.pnlProClubSettings.SuspendLayout()
        Me.SuperTabControlPanel8.SuspendLayout()
        Me.pnlInclusionBackground.SuspendLayout()
        Me.pnlScanInclusions.SuspendLayout()
        Me.pnlInclusionSidebar.SuspendLayout()
        Me.groupAddInclusion.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuperTabControlPanel18.SuspendLayout()
        Me.pnlExclusionBackground.SuspendLayout()
        Me.pnlScanExclusions.SuspendLayout()
        Me.pnlExclusionSidebar.SuspendLayout()
        Me.groupAddExclusions.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuperTabControlPanel13.SuspendLayout()
        Me.pnlBrowserBackground.SuspendLayout()
        Me.pnlBrowserForeground.SuspendLayout()
        Me.SuspendLayout()
        'mnuJunk
        Me.mnuJunk.DropShadowEnabled = False
        Me.mnuJunk.ImageScalingSize = New System.Drawing.Size(18, 18)
        Me.mnuJunk.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete, Me.OpenContainingFolderToolStripMenuItem, Me.ToolStripSeparator2, Me.mnuIgnore, Me.IgnoreSpecificProgramsToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuSaveJunkList, Me.SearchResultsToolStripMenuItem})
        Me.mnuJunk.Name = "mnuJunk"
        Me.mnuJunk.ShowImageMargin = False
        Me.mnuJunk.Size = New System.Drawing.Size(250, 208)
        'mnuDelete
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(249, 32)
        Me.mnuDelete.Text = "Delete File"
        'OpenContainingFolderToolStripMenuItem
        Me.OpenContainingFolderToolStripMenuItem.Name = "OpenContainingFolderToolStripMenuItem"
        Me.OpenContainingFolderToolStripMenuItem.Size = New System.Drawing.Size(249, 32)
        Me.OpenContainingFolderToolStripMenuItem.Text = "Open Containing Folder"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(246, 6)
        'mnuIgnore
        Me.mnuIgnore.Name = "mnuIgnore"
        Me.mnuIgnore.Size = New System.Drawing.Size(249, 32)
        Me.mnuIgnore.Text = "Ignore this file"
        'IgnoreSpecificProgramsToolStripMenuItem
        Me.IgnoreSpecificProgramsToolStripMenuItem.Name = "IgnoreSpecificProgramsToolStripMenuItem"
        Me.IgnoreSpecificProgramsToolStripMenuItem.Size = New System.Drawing.Size(249, 32)
        Me.IgnoreSpecificProgramsToolStripMenuItem.Text = "Ignore files of this type"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        'mnuSaveJunkList
        Me.mnuSaveJunkList.Name = "mnuSaveJunkList"
        Me.mnuSaveJunkList.Size = New System.Drawing.Size(249, 32)
        Me.mnuSaveJunkList.Text = "Save list to text file..."
        'SearchResultsToolStripMenuItem
        Me.SearchResultsToolStripMenuItem.Name = "SearchResultsToolStripMenuItem"
        Me.SearchResultsToolStripMenuItem.Size = New System.Drawing.Size(249, 32)
        Me.SearchResultsToolStripMenuItem.Text = "Search results..."
        'lbStatus
        Me.lbStatus.AutoSize = True
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatus.ForeColor = System.Drawing.Color.Black
        Me.lbStatus.Location = New System.Drawing.Point(510, 69)
        Me.lbStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(0, 28)
        Me.lbStatus.TabIndex = 14
        Me.lbStatus.Visible = False
        'PrimaryTabControl
        Me.PrimaryTabControl.BackColor = System.Drawing.Color.White
        Me.PrimaryTabControl.ControlBox.CloseBox.Name = ""
        Me.PrimaryTabControl.ControlBox.MenuBox.Name = ""
        Me.PrimaryTabControl.ControlBox.Name = ""
        Me.PrimaryTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PrimaryTabControl.ControlBox.MenuBox, Me.PrimaryTabControl.ControlBox.CloseBox})
        Me.PrimaryTabControl.ControlBox.Visible = False
        Me.PrimaryTabControl.Controls.Add(Me.SuperTabControlPanel5)
        Me.PrimaryTabControl.Controls.Add(Me.SuperTabControlPanel1)
        Me.PrimaryTabControl.Controls.Add(Me.pnlAnalysis)
        Me.PrimaryTabControl.Controls.Add(Me.SuperTabControlPanel9)
        Me.PrimaryTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrimaryTabControl.FixedTabSize = New System.Drawing.Size(0, 45)
        Me.PrimaryTabControl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryTabControl.ForeColor = System.Drawing.Color.Black
        Me.PrimaryTabControl.Location = New System.Drawing.Point(0, 0)
        Me.PrimaryTabControl.Margin = New System.Windows.Forms.Padding(8, 3, 4, 4)
        Me.PrimaryTabControl.Name = "PrimaryTabControl"
        Me.PrimaryTabControl.ReorderTabsEnabled = False
        Me.PrimaryTabControl.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryTabControl.SelectedTabIndex = 1
        Me.PrimaryTabControl.ShowFocusRectangle = True
        Me.PrimaryTabControl.Size = New System.Drawing.Size(1178, 596)
        Me.PrimaryTabControl.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.PrimaryTabControl.TabHorizontalSpacing = 0
        Me.PrimaryTabControl.TabIndex = 50
        Me.PrimaryTabControl.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLineFit
        Me.PrimaryTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblTitle, Me.tabCleaner, Me.tabSystemTools, Me.tabAnalysis, Me.tabOptions, Me.swiSimpleMode, Me.btnGetPro})
        Me.PrimaryTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.PrimaryTabControl.TabVerticalSpacing = 3
        Me.PrimaryTabControl.Text = "System Ninja"
        'SuperTabControlPanel5
        Me.SuperTabControlPanel5.BackgroundImage = Global.System_Ninja.My.Resources.Resources.bgtexture
        Me.SuperTabControlPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTabControlPanel5.Controls.Add(Me.pnlToolsBackground)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(1178, 596)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.tabSystemTools
        'pnlToolsBackground
        Me.pnlToolsBackground.BackColor = System.Drawing.Color.Gray
        Me.pnlToolsBackground.BackgroundImage = Global.System_Ninja.My.Resources.Resources.bgtexture
        Me.pnlToolsBackground.Controls.Add(Me.pnlToolsInner)
        Me.pnlToolsBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlToolsBackground, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlToolsBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlToolsBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolsBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlToolsBackground.Name = "pnlToolsBackground"
        Me.pnlToolsBackground.Size = New System.Drawing.Size(1178, 596)
        Me.pnlToolsBackground.TabIndex = 66
        'pnlToolsInner
        Me.pnlToolsInner.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlToolsInner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlToolsInner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlToolsInner.Controls.Add(Me.ToolsTabControl)
        Me.pnlToolsInner.ForeColor = System.Drawing.Color.Black
        Me.pnlToolsInner.Location = New System.Drawing.Point(10, 10)
        Me.pnlToolsInner.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlToolsInner.Name = "pnlToolsInner"
        Me.pnlToolsInner.Size = New System.Drawing.Size(1156, 574)
        Me.pnlToolsInner.TabIndex = 65
        'ToolsTabControl
        Me.ToolsTabControl.BackColor = System.Drawing.Color.White
        Me.ToolsTabControl.ControlBox.CloseBox.Name = ""
        Me.ToolsTabControl.ControlBox.MenuBox.Name = ""
        Me.ToolsTabControl.ControlBox.Name = ""
        Me.ToolsTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolsTabControl.ControlBox.MenuBox, Me.ToolsTabControl.ControlBox.CloseBox})
        Me.ToolsTabControl.Controls.Add(Me.pnlStartup)
        Me.ToolsTabControl.Controls.Add(Me.tabPanelPlugins)
        Me.ToolsTabControl.Controls.Add(Me.pnlProcess)
        Me.ToolsTabControl.Controls.Add(Me.pnlUninstaller)
        Me.ToolsTabControl.Controls.Add(Me.pnlDuplicate)
        Me.ToolsTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolsTabControl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolsTabControl.ForeColor = System.Drawing.Color.Black
        Me.ToolsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.ToolsTabControl.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolsTabControl.Name = "ToolsTabControl"
        Me.ToolsTabControl.ReorderTabsEnabled = False
        Me.ToolsTabControl.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ToolsTabControl.SelectedTabIndex = 0
        Me.ToolsTabControl.Size = New System.Drawing.Size(1154, 572)
        Me.ToolsTabControl.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.ToolsTabControl.TabFont = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.ToolsTabControl.TabHorizontalSpacing = 10
        Me.ToolsTabControl.TabIndex = 64
        Me.ToolsTabControl.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLineFit
        Me.ToolsTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabStartup, Me.tabUninstaller, Me.tabProcess, Me.tabDuplicate, Me.tabTools})
        Me.ToolsTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.ToolsTabControl.TabVerticalSpacing = 8
        Me.ToolsTabControl.Text = "System Analysis"
        'pnlStartup
        Me.pnlStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStartup.Location = New System.Drawing.Point(185, 0)
        Me.pnlStartup.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlStartup.Name = "pnlStartup"
        Me.pnlStartup.Size = New System.Drawing.Size(969, 572)
        Me.pnlStartup.TabIndex = 2
        Me.pnlStartup.TabItem = Me.tabStartup
        'tabStartup
        Me.tabStartup.AttachedControl = Me.pnlStartup
        Me.tabStartup.GlobalItem = False
        Me.tabStartup.Name = "tabStartup"
        Me.tabStartup.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabStartup.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabStartup.Text = "Startup Manager"
        Me.tabStartup.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        'tabPanelPlugins
        Me.tabPanelPlugins.Controls.Add(Me.pnlPluginsBackground)
        Me.tabPanelPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPanelPlugins.Location = New System.Drawing.Point(204, 0)
        Me.tabPanelPlugins.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPanelPlugins.Name = "tabPanelPlugins"
        Me.tabPanelPlugins.Size = New System.Drawing.Size(790, 486)
        Me.tabPanelPlugins.TabIndex = 1
        Me.tabPanelPlugins.TabItem = Me.tabTools
        'pnlPluginsBackground
        Me.pnlPluginsBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlPluginsBackground.Controls.Add(Me.lblNoPluginsLink)
        Me.pnlPluginsBackground.Controls.Add(Me.lblNoPlugin)
        Me.pnlPluginsBackground.Controls.Add(Me.picClosePlugin)
        Me.pnlPluginsBackground.Controls.Add(Me.lvTools)
        Me.pnlPluginsBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPluginsBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlPluginsBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlPluginsBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPluginsBackground.Name = "pnlPluginsBackground"
        Me.pnlPluginsBackground.Size = New System.Drawing.Size(790, 486)
        Me.pnlPluginsBackground.TabIndex = 15
        'lblNoPluginsLink
        Me.lblNoPluginsLink.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblNoPluginsLink.AutoSize = True
        Me.lblNoPluginsLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNoPluginsLink.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoPluginsLink.ForeColor = System.Drawing.Color.Black
        Me.lblNoPluginsLink.Location = New System.Drawing.Point(267, 201)
        Me.lblNoPluginsLink.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNoPluginsLink.Name = "lblNoPluginsLink"
        Me.lblNoPluginsLink.Size = New System.Drawing.Size(200, 31)
        Me.lblNoPluginsLink.TabIndex = 16
        Me.lblNoPluginsLink.TabStop = True
        Me.lblNoPluginsLink.Text = "Download plugins"
        Me.lblNoPluginsLink.Visible = False
        'lblNoPlugin
        Me.lblNoPlugin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblNoPlugin.AutoSize = True
        Me.lblNoPlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNoPlugin.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoPlugin.ForeColor = System.Drawing.Color.Black
        Me.lblNoPlugin.Location = New System.Drawing.Point(210, 171)
        Me.lblNoPlugin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNoPlugin.Name = "lblNoPlugin"
        Me.lblNoPlugin.Size = New System.Drawing.Size(316, 31)
        Me.lblNoPlugin.TabIndex = 15
        Me.lblNoPlugin.Text = "There are no plugins installed"
        Me.lblNoPlugin.Visible = False
        'picClosePlugin
        Me.picClosePlugin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClosePlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picClosePlugin.ForeColor = System.Drawing.Color.Black
        Me.picClosePlugin.Image = Global.System_Ninja.My.Resources.Resources.closehover
        Me.picClosePlugin.Location = New System.Drawing.Point(750, 4)
        Me.picClosePlugin.Margin = New System.Windows.Forms.Padding(4)
        Me.picClosePlugin.Name = "picClosePlugin"
        Me.picClosePlugin.Size = New System.Drawing.Size(24, 24)
        Me.picClosePlugin.TabIndex = 14
        Me.picClosePlugin.TabStop = False
        Me.picClosePlugin.Tag = "Close this plugin"
        Me.tooltip_returns_tag.SetToolTip(Me.picClosePlugin, "Close this plugin")
        Me.picClosePlugin.Visible = False
        'lvTools
        Me.lvTools.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvTools.BackColor = System.Drawing.Color.White
        Me.lvTools.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvTools.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lvTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTools.ForeColor = System.Drawing.Color.Black
        Me.lvTools.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvTools.HideSelection = False
        Me.lvTools.LargeImageList = Me.ExecutableImages
        Me.lvTools.Location = New System.Drawing.Point(0, 0)
        Me.lvTools.Margin = New System.Windows.Forms.Padding(4)
        Me.lvTools.MultiSelect = False
        Me.lvTools.Name = "lvTools"
        Me.lvTools.Size = New System.Drawing.Size(790, 486)
        Me.lvTools.TabIndex = 13
        Me.lvTools.TileSize = New System.Drawing.Size(64, 64)
        Me.lvTools.UseCompatibleStateImageBehavior = False
        'ExecutableImages
        Me.ExecutableImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ExecutableImages.ImageSize = New System.Drawing.Size(64, 64)
        Me.ExecutableImages.TransparentColor = System.Drawing.Color.Transparent
        'tabTools
        Me.tabTools.AttachedControl = Me.tabPanelPlugins
        Me.tabTools.GlobalItem = False
        Me.tabTools.Name = "tabTools"
        Me.tabTools.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabTools.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabTools.Text = "Additional Tools"
        Me.tabTools.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        'pnlProcess
        Me.pnlProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProcess.Location = New System.Drawing.Point(204, 0)
        Me.pnlProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(790, 486)
        Me.pnlProcess.TabIndex = 0
        Me.pnlProcess.TabItem = Me.tabProcess
        'tabProcess
        Me.tabProcess.AttachedControl = Me.pnlProcess
        Me.tabProcess.GlobalItem = False
        Me.tabProcess.Name = "tabProcess"
        Me.tabProcess.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabProcess.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabProcess.Text = "Process Manager"
        Me.tabProcess.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        'pnlUninstaller
        Me.pnlUninstaller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUninstaller.Location = New System.Drawing.Point(204, 0)
        Me.pnlUninstaller.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlUninstaller.Name = "pnlUninstaller"
        Me.pnlUninstaller.Size = New System.Drawing.Size(790, 486)
        Me.pnlUninstaller.TabIndex = 0
        Me.pnlUninstaller.TabItem = Me.tabUninstaller
        'tabUninstaller
        Me.tabUninstaller.AttachedControl = Me.pnlUninstaller
        Me.tabUninstaller.GlobalItem = False
        Me.tabUninstaller.Name = "tabUninstaller"
        Me.tabUninstaller.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabUninstaller.TabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabUninstaller.Text = "App Uninstaller"
        'pnlDuplicate
        Me.pnlDuplicate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDuplicate.Location = New System.Drawing.Point(204, 0)
        Me.pnlDuplicate.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlDuplicate.Name = "pnlDuplicate"
        Me.pnlDuplicate.Size = New System.Drawing.Size(790, 486)
        Me.pnlDuplicate.TabIndex = 0
        Me.pnlDuplicate.TabItem = Me.tabDuplicate
        'tabDuplicate
        Me.tabDuplicate.AttachedControl = Me.pnlDuplicate
        Me.tabDuplicate.GlobalItem = False
        Me.tabDuplicate.Name = "tabDuplicate"
        Me.tabDuplicate.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDuplicate.TabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDuplicate.Text = "Duplicate Finder"
        'tabSystemTools
        Me.tabSystemTools.AttachedControl = Me.SuperTabControlPanel5
        Me.tabSystemTools.GlobalItem = False
        Me.tabSystemTools.Name = "tabSystemTools"
        SuperTabLinearGradientColorTable1.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))}
        SuperTabItemStateColorTable1.Background = SuperTabLinearGradientColorTable1
        SuperTabColorStates1.MouseOver = SuperTabItemStateColorTable1
        SuperTabLinearGradientColorTable2.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))}
        SuperTabItemStateColorTable2.Background = SuperTabLinearGradientColorTable2
        SuperTabColorStates1.Selected = SuperTabItemStateColorTable2
        SuperTabItemColorTable1.Default = SuperTabColorStates1
        Me.tabSystemTools.TabColor = SuperTabItemColorTable1
        Me.tabSystemTools.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabSystemTools.Text = "System Tools"
        Me.tabSystemTools.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.pnlScanBackground)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1178, 596)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabCleaner
        'pnlScanBackground
        Me.pnlScanBackground.BackgroundImage = Global.System_Ninja.My.Resources.Resources.bgtexture
        Me.pnlScanBackground.Controls.Add(Me.txtSearch)
        Me.pnlScanBackground.Controls.Add(Me.pnlScanInner)
        Me.pnlScanBackground.Controls.Add(Me.pnlSettings)
        Me.pnlScanBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlScanBackground, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlScanBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlScanBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlScanBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlScanBackground.Name = "pnlScanBackground"
        Me.pnlScanBackground.Size = New System.Drawing.Size(1178, 596)
        Me.pnlScanBackground.TabIndex = 0
        'txtSearch
        Me.txtSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Black
        Me.txtSearch.Location = New System.Drawing.Point(10, 10)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(875, 31)
        Me.txtSearch.TabIndex = 20
        Me.txtSearch.Text = "Search..."
        'pnlScanInner
        Me.pnlScanInner.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlScanInner.BackColor = System.Drawing.Color.White
        Me.pnlScanInner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlScanInner.Controls.Add(Me.btnScan)
        Me.pnlScanInner.Controls.Add(Me.lb)
        Me.pnlScanInner.Controls.Add(Me.btnDelete)
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlScanInner, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlScanInner.ForeColor = System.Drawing.Color.Black
        Me.pnlScanInner.Location = New System.Drawing.Point(10, 50)
        Me.pnlScanInner.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlScanInner.Name = "pnlScanInner"
        Me.pnlScanInner.Size = New System.Drawing.Size(875, 535)
        Me.pnlScanInner.TabIndex = 0
        'btnScan
        Me.btnScan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScan.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScan.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScan.ImageTextSpacing = 2
        Me.btnScan.Location = New System.Drawing.Point(524, 483)
        Me.btnScan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Padding = New System.Windows.Forms.Padding(2)
        Me.btnScan.Size = New System.Drawing.Size(345, 45)
        Me.btnScan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnScan.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDrive, Me.btnFolder})
        Me.btnScan.TabIndex = 20
        Me.btnScan.Tag = "Search your computer for junk files"
        Me.btnScan.Text = "Scan For Junk"
        Me.tooltip_returns_tag.SetToolTip(Me.btnScan, "Search your computer for junk files")
        'btnDrive
        Me.btnDrive.Checked = True
        Me.btnDrive.Name = "btnDrive"
        Me.btnDrive.Text = "Scan Hard Drive"
        'btnFolder
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Text = "Scan Folder"
        'lb
        Me.lb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb.BackColor = System.Drawing.Color.White
        Me.lb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb.ContextMenuStrip = Me.mnuJunk
        Me.lb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb.ForeColor = System.Drawing.Color.Black
        Me.lb.FullRowSelect = True
        Me.lb.HideSelection = False
        Me.lb.Location = New System.Drawing.Point(4, 6)
        Me.lb.Margin = New System.Windows.Forms.Padding(4)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(864, 468)
        Me.lb.SmallImageList = Me.JunkIcons
        Me.lb.TabIndex = 18
        Me.lb.UseCompatibleStateImageBehavior = False
        Me.lb.View = System.Windows.Forms.View.Details
        'JunkIcons
        Me.JunkIcons.ImageStream = CType(resources.GetObject("JunkIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.JunkIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.JunkIcons.Images.SetKeyName(0, "temp.png")
        Me.JunkIcons.Images.SetKeyName(1, "recycle.png")
        Me.JunkIcons.Images.SetKeyName(2, "chrome.png")
        Me.JunkIcons.Images.SetKeyName(3, "firefox.png")
        Me.JunkIcons.Images.SetKeyName(4, "opera.png")
        Me.JunkIcons.Images.SetKeyName(5, "ie.png")
        Me.JunkIcons.Images.SetKeyName(6, "windows.png")
        Me.JunkIcons.Images.SetKeyName(7, "Edge.png")
        Me.JunkIcons.Images.SetKeyName(8, "palemoon.png")
        'btnDelete
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.DimGray
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ImageTextSpacing = 2
        Me.btnDelete.Location = New System.Drawing.Point(6, 483)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4, 9, 4, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(345, 45)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete.TabIndex = 21
        Me.btnDelete.Tag = "Remove all detected files"
        Me.btnDelete.Text = "Delete Files"
        Me.tooltip_returns_tag.SetToolTip(Me.btnDelete, "Remove all detected files")
        'pnlSettings
        Me.pnlSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSettings.AutoScroll = True
        Me.pnlSettings.BackColor = System.Drawing.Color.White
        Me.pnlSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSettings.Controls.Add(Me.lblScanResults)
        Me.pnlSettings.Controls.Add(Me.lblResults)
        Me.pnlSettings.Controls.Add(Me.boxFolders)
        Me.pnlSettings.Controls.Add(Me.boxMisc)
        Me.pnlSettings.Controls.Add(Me.boxRecent)
        Me.pnlSettings.Controls.Add(Me.boxDumps)
        Me.pnlSettings.Controls.Add(Me.boxLogs)
        Me.pnlSettings.Controls.Add(Me.boxCache)
        Me.pnlSettings.Controls.Add(Me.boxHistory)
        Me.pnlSettings.Controls.Add(Me.boxCookies)
        Me.pnlSettings.Controls.Add(Me.boxFolderConfig)
        Me.pnlSettings.Controls.Add(Me.boxGames)
        Me.pnlSettings.Controls.Add(Me.boxThumbs)
        Me.pnlSettings.Controls.Add(Me.boxMac)
        Me.pnlSettings.Controls.Add(Me.boxRecycle)
        Me.pnlSettings.Controls.Add(Me.boxTemp)
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlSettings, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlSettings.ForeColor = System.Drawing.Color.Black
        Me.pnlSettings.Location = New System.Drawing.Point(896, 10)
        Me.pnlSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(270, 575)
        Me.pnlSettings.TabIndex = 19
        'lblScanResults
        Me.lblScanResults.AutoSize = True
        Me.lblScanResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblScanResults.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanResults.ForeColor = System.Drawing.Color.Black
        Me.lblScanResults.Location = New System.Drawing.Point(3, 399)
        Me.lblScanResults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblScanResults.Name = "lblScanResults"
        Me.lblScanResults.Size = New System.Drawing.Size(124, 28)
        Me.lblScanResults.TabIndex = 59
        Me.lblScanResults.Text = "Scan Results"
        'lblResults
        Me.lblResults.AutoSize = True
        Me.lblResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblResults.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResults.ForeColor = System.Drawing.Color.Black
        Me.lblResults.Location = New System.Drawing.Point(3, 425)
        Me.lblResults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(172, 25)
        Me.lblResults.TabIndex = 58
        Me.lblResults.Text = "0 Files Found (0MiB)"
        'boxFolders
        Me.boxFolders.BackColor = System.Drawing.Color.White
        Me.boxFolders.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxFolders.FocusCuesEnabled = False
        Me.boxFolders.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxFolders.ForeColor = System.Drawing.Color.Black
        Me.boxFolders.Location = New System.Drawing.Point(4, 392)
        Me.boxFolders.Margin = New System.Windows.Forms.Padding(4)
        Me.boxFolders.Name = "boxFolders"
        Me.boxFolders.Size = New System.Drawing.Size(264, 34)
        Me.boxFolders.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxFolders.TabIndex = 56
        Me.boxFolders.Text = "Empty Folders"
        Me.boxFolders.TextColor = System.Drawing.Color.Black
        Me.boxFolders.Visible = False
        'boxMisc
        Me.boxMisc.BackColor = System.Drawing.Color.White
        Me.boxMisc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxMisc.Checked = True
        Me.boxMisc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxMisc.CheckValue = "Y"
        Me.boxMisc.FocusCuesEnabled = False
        Me.boxMisc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxMisc.ForeColor = System.Drawing.Color.Black
        Me.boxMisc.Location = New System.Drawing.Point(4, 362)
        Me.boxMisc.Margin = New System.Windows.Forms.Padding(4)
        Me.boxMisc.Name = "boxMisc"
        Me.boxMisc.Size = New System.Drawing.Size(264, 34)
        Me.boxMisc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxMisc.TabIndex = 54
        Me.boxMisc.Tag = "Stuff that doesn't fit into other categories, such as redundant Google Chrome fol" &
    "ders"
        Me.boxMisc.Text = "Application Caches"
        Me.boxMisc.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxMisc, "Stuff that doesn't fit into other categories, such as redundant Google Chrome folders")
        'boxRecent
        Me.boxRecent.BackColor = System.Drawing.Color.White
        Me.boxRecent.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxRecent.Checked = True
        Me.boxRecent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxRecent.CheckValue = "Y"
        Me.boxRecent.FocusCuesEnabled = False
        Me.boxRecent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxRecent.ForeColor = System.Drawing.Color.Black
        Me.boxRecent.Location = New System.Drawing.Point(4, 332)
        Me.boxRecent.Margin = New System.Windows.Forms.Padding(4)
        Me.boxRecent.Name = "boxRecent"
        Me.boxRecent.Size = New System.Drawing.Size(264, 34)
        Me.boxRecent.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxRecent.TabIndex = 52
        Me.boxRecent.Tag = "Resets Windows' list of recently used files"
        Me.boxRecent.Text = "Recent Files"
        Me.boxRecent.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxRecent, "Resets Windows' list of recently used files")
        'boxDumps
        Me.boxDumps.BackColor = System.Drawing.Color.White
        Me.boxDumps.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxDumps.Checked = True
        Me.boxDumps.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxDumps.CheckValue = "Y"
        Me.boxDumps.FocusCuesEnabled = False
        Me.boxDumps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDumps.ForeColor = System.Drawing.Color.Black
        Me.boxDumps.Location = New System.Drawing.Point(4, 302)
        Me.boxDumps.Margin = New System.Windows.Forms.Padding(4)
        Me.boxDumps.Name = "boxDumps"
        Me.boxDumps.Size = New System.Drawing.Size(264, 34)
        Me.boxDumps.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxDumps.TabIndex = 51
        Me.boxDumps.Tag = "Detects .dmp files and other error reports"
        Me.boxDumps.Text = "Memory Dumps"
        Me.boxDumps.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxDumps, "Detects .dmp files and other error reports")
        'boxLogs
        Me.boxLogs.BackColor = System.Drawing.Color.White
        Me.boxLogs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxLogs.Checked = True
        Me.boxLogs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxLogs.CheckValue = "Y"
        Me.boxLogs.FocusCuesEnabled = False
        Me.boxLogs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxLogs.ForeColor = System.Drawing.Color.Black
        Me.boxLogs.Location = New System.Drawing.Point(4, 272)
        Me.boxLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.boxLogs.Name = "boxLogs"
        Me.boxLogs.Size = New System.Drawing.Size(264, 34)
        Me.boxLogs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxLogs.TabIndex = 50
        Me.boxLogs.Tag = "Detects Windows log files"
        Me.boxLogs.Text = "Windows Logs"
        Me.boxLogs.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxLogs, "Detects Windows log files")
        'boxCache
        Me.boxCache.BackColor = System.Drawing.Color.White
        Me.boxCache.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxCache.Checked = True
        Me.boxCache.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxCache.CheckValue = "Y"
        Me.boxCache.FocusCuesEnabled = False
        Me.boxCache.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxCache.ForeColor = System.Drawing.Color.Black
        Me.boxCache.Location = New System.Drawing.Point(4, 212)
        Me.boxCache.Margin = New System.Windows.Forms.Padding(4)
        Me.boxCache.Name = "boxCache"
        Me.boxCache.Size = New System.Drawing.Size(264, 34)
        Me.boxCache.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxCache.TabIndex = 49
        Me.boxCache.Tag = "Detects cache files from popular browsers"
        Me.boxCache.Text = "Internet Cache"
        Me.boxCache.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxCache, "Detects cache files from popular browsers")
        'boxHistory
        Me.boxHistory.BackColor = System.Drawing.Color.White
        Me.boxHistory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxHistory.Checked = True
        Me.boxHistory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxHistory.CheckValue = "Y"
        Me.boxHistory.FocusCuesEnabled = False
        Me.boxHistory.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxHistory.ForeColor = System.Drawing.Color.Black
        Me.boxHistory.Location = New System.Drawing.Point(4, 242)
        Me.boxHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.boxHistory.Name = "boxHistory"
        Me.boxHistory.Size = New System.Drawing.Size(264, 34)
        Me.boxHistory.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxHistory.TabIndex = 48
        Me.boxHistory.Tag = "Detects browsing history from popular browsers"
        Me.boxHistory.Text = "Internet History"
        Me.boxHistory.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxHistory, "Detects browsing history from popular browsers")
        'boxCookies
        Me.boxCookies.BackColor = System.Drawing.Color.White
        Me.boxCookies.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxCookies.Checked = True
        Me.boxCookies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxCookies.CheckValue = "Y"
        Me.boxCookies.FocusCuesEnabled = False
        Me.boxCookies.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxCookies.ForeColor = System.Drawing.Color.Black
        Me.boxCookies.Location = New System.Drawing.Point(4, 182)
        Me.boxCookies.Margin = New System.Windows.Forms.Padding(4)
        Me.boxCookies.Name = "boxCookies"
        Me.boxCookies.Size = New System.Drawing.Size(264, 34)
        Me.boxCookies.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxCookies.TabIndex = 47
        Me.boxCookies.Tag = "Detects Internet Explorer cookies"
        Me.boxCookies.Text = "Internet Cookies"
        Me.boxCookies.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxCookies, "Detects Internet Explorer cookies")
        'boxFolderConfig
        Me.boxFolderConfig.BackColor = System.Drawing.Color.White
        Me.boxFolderConfig.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxFolderConfig.FocusCuesEnabled = False
        Me.boxFolderConfig.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxFolderConfig.ForeColor = System.Drawing.Color.Black
        Me.boxFolderConfig.Location = New System.Drawing.Point(4, 152)
        Me.boxFolderConfig.Margin = New System.Windows.Forms.Padding(4)
        Me.boxFolderConfig.Name = "boxFolderConfig"
        Me.boxFolderConfig.Size = New System.Drawing.Size(264, 34)
        Me.boxFolderConfig.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxFolderConfig.TabIndex = 46
        Me.boxFolderConfig.Tag = "Detects Desktop.ini files that store folder settings on Windows XP"
        Me.boxFolderConfig.Text = "Folder Config Files"
        Me.boxFolderConfig.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxFolderConfig, "Detects Desktop.ini files that store folder settings on Windows XP")
        'boxGames
        Me.boxGames.BackColor = System.Drawing.Color.White
        Me.boxGames.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxGames.Checked = True
        Me.boxGames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxGames.CheckValue = "Y"
        Me.boxGames.FocusCuesEnabled = False
        Me.boxGames.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxGames.ForeColor = System.Drawing.Color.Black
        Me.boxGames.Location = New System.Drawing.Point(4, 122)
        Me.boxGames.Margin = New System.Windows.Forms.Padding(4)
        Me.boxGames.Name = "boxGames"
        Me.boxGames.Size = New System.Drawing.Size(264, 34)
        Me.boxGames.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxGames.TabIndex = 45
        Me.boxGames.Tag = "Detects temp files and cache from to popular games"
        Me.boxGames.Text = "Game Caches"
        Me.boxGames.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxGames, "Detects temp files and cache from to popular games")
        'boxThumbs
        Me.boxThumbs.BackColor = System.Drawing.Color.White
        Me.boxThumbs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxThumbs.Checked = True
        Me.boxThumbs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxThumbs.CheckValue = "Y"
        Me.boxThumbs.FocusCuesEnabled = False
        Me.boxThumbs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxThumbs.ForeColor = System.Drawing.Color.Black
        Me.boxThumbs.Location = New System.Drawing.Point(4, 92)
        Me.boxThumbs.Margin = New System.Windows.Forms.Padding(4)
        Me.boxThumbs.Name = "boxThumbs"
        Me.boxThumbs.Size = New System.Drawing.Size(264, 34)
        Me.boxThumbs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxThumbs.TabIndex = 43
        Me.boxThumbs.Tag = "Detects Thumbs.db files and the global thumbnail caches"
        Me.boxThumbs.Text = "Thumbnail Caches"
        Me.boxThumbs.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxThumbs, "Detects Thumbs.db files and the global thumbnail caches")
        'boxMac
        Me.boxMac.BackColor = System.Drawing.Color.White
        Me.boxMac.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxMac.Checked = True
        Me.boxMac.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxMac.CheckValue = "Y"
        Me.boxMac.FocusCuesEnabled = False
        Me.boxMac.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxMac.ForeColor = System.Drawing.Color.Black
        Me.boxMac.Location = New System.Drawing.Point(4, 62)
        Me.boxMac.Margin = New System.Windows.Forms.Padding(4)
        Me.boxMac.Name = "boxMac"
        Me.boxMac.Size = New System.Drawing.Size(264, 34)
        Me.boxMac.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxMac.TabIndex = 42
        Me.boxMac.Tag = "Detects icon file formats that are not supported by Windows"
        Me.boxMac.Text = "Incompatible Files"
        Me.boxMac.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxMac, "Detects icon file formats that are not supported by Windows")
        'boxRecycle
        Me.boxRecycle.BackColor = System.Drawing.Color.White
        Me.boxRecycle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxRecycle.Checked = True
        Me.boxRecycle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxRecycle.CheckValue = "Y"
        Me.boxRecycle.FocusCuesEnabled = False
        Me.boxRecycle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxRecycle.ForeColor = System.Drawing.Color.Black
        Me.boxRecycle.Location = New System.Drawing.Point(4, 32)
        Me.boxRecycle.Margin = New System.Windows.Forms.Padding(4)
        Me.boxRecycle.Name = "boxRecycle"
        Me.boxRecycle.Size = New System.Drawing.Size(264, 34)
        Me.boxRecycle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxRecycle.TabIndex = 41
        Me.boxRecycle.Tag = "Empty the Recycle Bin on all selected drives"
        Me.boxRecycle.Text = "Recycle Bin"
        Me.boxRecycle.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxRecycle, "Detects the annoying text files that come with most torrents")
        'boxTemp
        Me.boxTemp.BackColor = System.Drawing.Color.White
        Me.boxTemp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxTemp.Checked = True
        Me.boxTemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxTemp.CheckValue = "Y"
        Me.boxTemp.FocusCuesEnabled = False
        Me.boxTemp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTemp.ForeColor = System.Drawing.Color.Black
        Me.boxTemp.Location = New System.Drawing.Point(4, 2)
        Me.boxTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.boxTemp.Name = "boxTemp"
        Me.boxTemp.Size = New System.Drawing.Size(264, 34)
        Me.boxTemp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxTemp.TabIndex = 40
        Me.boxTemp.Tag = "Detects .tmp files and all Temporary Folders"
        Me.boxTemp.Text = "Temporary Files"
        Me.boxTemp.TextColor = System.Drawing.Color.Black
        Me.tooltip_returns_tag.SetToolTip(Me.boxTemp, "Detects .tmp files and all Temporary Folders")
        'tabCleaner
        Me.tabCleaner.AttachedControl = Me.SuperTabControlPanel1
        Me.tabCleaner.GlobalItem = False
        Me.tabCleaner.Name = "tabCleaner"
        SuperTabLinearGradientColorTable3.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))}
        SuperTabItemStateColorTable3.Background = SuperTabLinearGradientColorTable3
        SuperTabColorStates2.MouseOver = SuperTabItemStateColorTable3
        SuperTabLinearGradientColorTable4.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))}
        SuperTabItemStateColorTable4.Background = SuperTabLinearGradientColorTable4
        SuperTabColorStates2.Selected = SuperTabItemStateColorTable4
        SuperTabItemColorTable2.Default = SuperTabColorStates2
        Me.tabCleaner.TabColor = SuperTabItemColorTable2
        Me.tabCleaner.TabFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCleaner.Text = "Junk Scanner"
        Me.tabCleaner.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        'pnlAnalysis
        Me.pnlAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.pnlAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlAnalysis.Name = "pnlAnalysis"
        Me.pnlAnalysis.Size = New System.Drawing.Size(1178, 596)
        Me.pnlAnalysis.TabIndex = 2
        Me.pnlAnalysis.TabItem = Me.tabAnalysis
        'tabAnalysis
        Me.tabAnalysis.AttachedControl = Me.pnlAnalysis
        Me.tabAnalysis.GlobalItem = False
        Me.tabAnalysis.Name = "tabAnalysis"
        SuperTabLinearGradientColorTable5.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))}
        SuperTabItemStateColorTable5.Background = SuperTabLinearGradientColorTable5
        SuperTabColorStates3.MouseOver = SuperTabItemStateColorTable5
        SuperTabLinearGradientColorTable6.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))}
        SuperTabItemStateColorTable6.Background = SuperTabLinearGradientColorTable6
        SuperTabColorStates3.Selected = SuperTabItemStateColorTable6
        SuperTabItemColorTable3.Default = SuperTabColorStates3
        Me.tabAnalysis.TabColor = SuperTabItemColorTable3
        Me.tabAnalysis.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabAnalysis.Text = "PC Analysis"
        Me.tabAnalysis.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        'SuperTabControlPanel9
        Me.SuperTabControlPanel9.Controls.Add(Me.pnlOptionsBackground)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel9.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(1178, 596)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.tabOptions
        'pnlOptionsBackground
        Me.pnlOptionsBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlOptionsBackground.BackgroundImage = Global.System_Ninja.My.Resources.Resources.bgtexture
        Me.pnlOptionsBackground.Controls.Add(Me.Panel3)
        Me.pnlOptionsBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOptionsBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlOptionsBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlOptionsBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlOptionsBackground.Name = "pnlOptionsBackground"
        Me.pnlOptionsBackground.Size = New System.Drawing.Size(1178, 596)
        Me.pnlOptionsBackground.TabIndex = 65
        'Panel3
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.OptionsTabsControl)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(10, 10)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1156, 574)
        Me.Panel3.TabIndex = 0
        'OptionsTabsControl
        Me.OptionsTabsControl.BackColor = System.Drawing.Color.White
        Me.OptionsTabsControl.ControlBox.CloseBox.Name = ""
        Me.OptionsTabsControl.ControlBox.MenuBox.Name = ""
        Me.OptionsTabsControl.ControlBox.Name = ""
        Me.OptionsTabsControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.OptionsTabsControl.ControlBox.MenuBox, Me.OptionsTabsControl.ControlBox.CloseBox})
        Me.OptionsTabsControl.Controls.Add(Me.SuperTabControlPanel16)
        Me.OptionsTabsControl.Controls.Add(Me.SuperTabControlPanel8)
        Me.OptionsTabsControl.Controls.Add(Me.SuperTabControlPanel18)
        Me.OptionsTabsControl.Controls.Add(Me.SuperTabControlPanel13)
        Me.OptionsTabsControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionsTabsControl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsTabsControl.ForeColor = System.Drawing.Color.Black
        Me.OptionsTabsControl.Location = New System.Drawing.Point(0, 0)
        Me.OptionsTabsControl.Margin = New System.Windows.Forms.Padding(0)
        Me.OptionsTabsControl.Name = "OptionsTabsControl"
        Me.OptionsTabsControl.ReorderTabsEnabled = False
        Me.OptionsTabsControl.SelectedTabFont = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.OptionsTabsControl.SelectedTabIndex = 0
        Me.OptionsTabsControl.Size = New System.Drawing.Size(1154, 572)
        Me.OptionsTabsControl.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.OptionsTabsControl.TabFont = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.OptionsTabsControl.TabHorizontalSpacing = 20
        Me.OptionsTabsControl.TabIndex = 64
        Me.OptionsTabsControl.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLineFit
        Me.OptionsTabsControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabSettings, Me.tabIgnore, Me.tabInclusions, Me.tabCredits})
        Me.OptionsTabsControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.OptionsTabsControl.TabVerticalSpacing = 15
        Me.OptionsTabsControl.Text = "Options"
        'SuperTabControlPanel16
        Me.SuperTabControlPanel16.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.SuperTabControlPanel16.Controls.Add(Me.pnlSettingsBackground)
        Me.SuperTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel16.Location = New System.Drawing.Point(225, 0)
        Me.SuperTabControlPanel16.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel16.Name = "SuperTabControlPanel16"
        Me.SuperTabControlPanel16.Size = New System.Drawing.Size(929, 572)
        Me.SuperTabControlPanel16.TabIndex = 2
        Me.SuperTabControlPanel16.TabItem = Me.tabSettings
        'pnlSettingsBackground
        Me.pnlSettingsBackground.AutoScroll = True
        Me.pnlSettingsBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlSettingsBackground.Controls.Add(Me.pnlSettingsInner)
        Me.pnlSettingsBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSettingsBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlSettingsBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlSettingsBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSettingsBackground.Name = "pnlSettingsBackground"
        Me.pnlSettingsBackground.Size = New System.Drawing.Size(929, 572)
        Me.pnlSettingsBackground.TabIndex = 0
        'pnlSettingsInner
        Me.pnlSettingsInner.AutoScroll = True
        Me.pnlSettingsInner.BackColor = System.Drawing.Color.White
        Me.pnlSettingsInner.Controls.Add(Me.GroupBox1)
        Me.pnlSettingsInner.Controls.Add(Me.groupAdvanced)
        Me.pnlSettingsInner.Controls.Add(Me.GroupBox2)
        Me.pnlSettingsInner.Controls.Add(Me.groupUpdate)
        Me.pnlSettingsInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlSettingsInner, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlSettingsInner.ForeColor = System.Drawing.Color.Black
        Me.pnlSettingsInner.Location = New System.Drawing.Point(0, 0)
        Me.pnlSettingsInner.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSettingsInner.Name = "pnlSettingsInner"
        Me.pnlSettingsInner.Padding = New System.Windows.Forms.Padding(8, 8, 8, 22)
        Me.pnlSettingsInner.Size = New System.Drawing.Size(929, 572)
        Me.pnlSettingsInner.TabIndex = 73
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboDriveMode)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(22, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(740, 110)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scan Settings"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 25)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Drive selection mode"
        'cboDriveMode
        Me.cboDriveMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboDriveMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDriveMode.ForeColor = System.Drawing.Color.Black
        Me.cboDriveMode.FormattingEnabled = True
        Me.cboDriveMode.Location = New System.Drawing.Point(14, 57)
        Me.cboDriveMode.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDriveMode.Name = "cboDriveMode"
        Me.cboDriveMode.Size = New System.Drawing.Size(298, 33)
        Me.cboDriveMode.TabIndex = 67
        'groupAdvanced
        Me.groupAdvanced.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupAdvanced.BackColor = System.Drawing.Color.White
        Me.groupAdvanced.Controls.Add(Me.boxDebug)
        Me.groupAdvanced.ForeColor = System.Drawing.Color.Black
        Me.groupAdvanced.Location = New System.Drawing.Point(24, 477)
        Me.groupAdvanced.Margin = New System.Windows.Forms.Padding(4, 4, 4, 52)
        Me.groupAdvanced.Name = "groupAdvanced"
        Me.groupAdvanced.Padding = New System.Windows.Forms.Padding(4)
        Me.groupAdvanced.Size = New System.Drawing.Size(739, 64)
        Me.groupAdvanced.TabIndex = 72
        Me.groupAdvanced.TabStop = False
        Me.groupAdvanced.Text = "Advanced Settings"
        'boxDebug
        Me.boxDebug.BackColor = System.Drawing.Color.Transparent
        Me.boxDebug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxDebug.FocusCuesEnabled = False
        Me.boxDebug.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDebug.ForeColor = System.Drawing.Color.Black
        Me.boxDebug.Location = New System.Drawing.Point(14, 26)
        Me.boxDebug.Margin = New System.Windows.Forms.Padding(4)
        Me.boxDebug.Name = "boxDebug"
        Me.boxDebug.Size = New System.Drawing.Size(450, 34)
        Me.boxDebug.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxDebug.TabIndex = 57
        Me.boxDebug.Text = "Run in ""Debug Mode"""
        Me.boxDebug.TextColor = System.Drawing.Color.Black
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.cboLanguage)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.btnSaveLang)
        Me.GroupBox2.Controls.Add(Me.boxPreserveUISize)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(22, 130)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(740, 130)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Display Settings"
        'cboLanguage
        Me.cboLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.ForeColor = System.Drawing.Color.Black
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Items.AddRange(New Object() {"English"})
        Me.cboLanguage.Location = New System.Drawing.Point(14, 54)
        Me.cboLanguage.Margin = New System.Windows.Forms.Padding(4)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(298, 33)
        Me.cboLanguage.TabIndex = 59
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 27)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 25)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Language:"
        'btnSaveLang
        Me.btnSaveLang.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveLang.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnSaveLang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveLang.Enabled = False
        Me.btnSaveLang.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveLang.ImageTextSpacing = 2
        Me.btnSaveLang.Location = New System.Drawing.Point(322, 54)
        Me.btnSaveLang.Margin = New System.Windows.Forms.Padding(4, 9, 4, 4)
        Me.btnSaveLang.Name = "btnSaveLang"
        Me.btnSaveLang.Size = New System.Drawing.Size(141, 34)
        Me.btnSaveLang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSaveLang.TabIndex = 62
        Me.btnSaveLang.Text = "Save"
        'boxPreserveUISize
        Me.boxPreserveUISize.BackColor = System.Drawing.Color.Transparent
        Me.boxPreserveUISize.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxPreserveUISize.FocusCuesEnabled = False
        Me.boxPreserveUISize.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxPreserveUISize.ForeColor = System.Drawing.Color.Black
        Me.boxPreserveUISize.Location = New System.Drawing.Point(14, 90)
        Me.boxPreserveUISize.Margin = New System.Windows.Forms.Padding(4)
        Me.boxPreserveUISize.Name = "boxPreserveUISize"
        Me.boxPreserveUISize.Size = New System.Drawing.Size(500, 34)
        Me.boxPreserveUISize.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxPreserveUISize.TabIndex = 65
        Me.boxPreserveUISize.Text = "Preserve window/column sizes"
        Me.boxPreserveUISize.TextColor = System.Drawing.Color.Black
        'groupUpdate
        Me.groupUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupUpdate.BackColor = System.Drawing.Color.White
        Me.groupUpdate.Controls.Add(Me.pnlProClubSettings)
        Me.groupUpdate.Controls.Add(Me.boxAutoUpdate)
        Me.groupUpdate.Controls.Add(Me.boxSync)
        Me.groupUpdate.Controls.Add(Me.lnkUpdateCheck)
        Me.groupUpdate.ForeColor = System.Drawing.Color.Black
        Me.groupUpdate.Location = New System.Drawing.Point(22, 272)
        Me.groupUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.groupUpdate.Name = "groupUpdate"
        Me.groupUpdate.Padding = New System.Windows.Forms.Padding(4)
        Me.groupUpdate.Size = New System.Drawing.Size(740, 189)
        Me.groupUpdate.TabIndex = 71
        Me.groupUpdate.TabStop = False
        Me.groupUpdate.Text = "Update Settings"
        'pnlProClubSettings
        Me.pnlProClubSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProClubSettings.BackColor = System.Drawing.Color.White
        Me.pnlProClubSettings.Controls.Add(Me.lblConfirm)
        Me.pnlProClubSettings.Controls.Add(Me.Label2)
        Me.pnlProClubSettings.Controls.Add(Me.txtEmailAddress)
        Me.pnlProClubSettings.Controls.Add(Me.btnCheckEmail)
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlProClubSettings, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlProClubSettings.ForeColor = System.Drawing.Color.Black
        Me.pnlProClubSettings.Location = New System.Drawing.Point(14, 104)
        Me.pnlProClubSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlProClubSettings.Name = "pnlProClubSettings"
        Me.pnlProClubSettings.Size = New System.Drawing.Size(727, 69)
        Me.pnlProClubSettings.TabIndex = 73
        'lblConfirm
        Me.lblConfirm.AutoSize = True
        Me.lblConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblConfirm.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirm.ForeColor = System.Drawing.Color.Black
        Me.lblConfirm.Location = New System.Drawing.Point(494, 33)
        Me.lblConfirm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = New System.Drawing.Size(67, 28)
        Me.lblConfirm.TabIndex = 76
        Me.lblConfirm.Text = "Status"
        Me.lblConfirm.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(516, 25)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Enter your Pro Club email address to enable automatic updates." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'txtEmailAddress
        Me.txtEmailAddress.BackColor = System.Drawing.Color.White
        Me.txtEmailAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailAddress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.ForeColor = System.Drawing.Color.Black
        Me.txtEmailAddress.Location = New System.Drawing.Point(9, 30)
        Me.txtEmailAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(353, 31)
        Me.txtEmailAddress.TabIndex = 73
        'btnCheckEmail
        Me.btnCheckEmail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCheckEmail.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnCheckEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckEmail.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckEmail.ImageTextSpacing = 2
        Me.btnCheckEmail.Location = New System.Drawing.Point(372, 30)
        Me.btnCheckEmail.Margin = New System.Windows.Forms.Padding(4, 9, 4, 4)
        Me.btnCheckEmail.Name = "btnCheckEmail"
        Me.btnCheckEmail.Size = New System.Drawing.Size(114, 34)
        Me.btnCheckEmail.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCheckEmail.TabIndex = 74
        Me.btnCheckEmail.Text = "Confirm"
        'boxAutoUpdate
        Me.boxAutoUpdate.BackColor = System.Drawing.Color.Transparent
        Me.boxAutoUpdate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxAutoUpdate.Checked = True
        Me.boxAutoUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxAutoUpdate.CheckValue = "Y"
        Me.boxAutoUpdate.FocusCuesEnabled = False
        Me.boxAutoUpdate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxAutoUpdate.ForeColor = System.Drawing.Color.Black
        Me.boxAutoUpdate.Location = New System.Drawing.Point(14, 26)
        Me.boxAutoUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.boxAutoUpdate.Name = "boxAutoUpdate"
        Me.boxAutoUpdate.Size = New System.Drawing.Size(411, 34)
        Me.boxAutoUpdate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxAutoUpdate.TabIndex = 58
        Me.boxAutoUpdate.Text = "Check for updates automatically"
        Me.boxAutoUpdate.TextColor = System.Drawing.Color.Black
        'boxSync
        Me.boxSync.BackColor = System.Drawing.Color.Transparent
        Me.boxSync.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxSync.Checked = True
        Me.boxSync.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxSync.CheckValue = "Y"
        Me.boxSync.FocusCuesEnabled = False
        Me.boxSync.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxSync.ForeColor = System.Drawing.Color.Black
        Me.boxSync.Location = New System.Drawing.Point(14, 58)
        Me.boxSync.Margin = New System.Windows.Forms.Padding(4)
        Me.boxSync.Name = "boxSync"
        Me.boxSync.Size = New System.Drawing.Size(624, 34)
        Me.boxSync.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxSync.TabIndex = 61
        Me.boxSync.Text = "Update cleaning rules and language files automatically"
        Me.boxSync.TextColor = System.Drawing.Color.Black
        'lnkUpdateCheck
        Me.lnkUpdateCheck.AutoSize = True
        Me.lnkUpdateCheck.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdateCheck.ForeColor = System.Drawing.Color.Black
        Me.lnkUpdateCheck.Location = New System.Drawing.Point(434, 30)
        Me.lnkUpdateCheck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkUpdateCheck.Name = "lnkUpdateCheck"
        Me.lnkUpdateCheck.Size = New System.Drawing.Size(98, 25)
        Me.lnkUpdateCheck.TabIndex = 64
        Me.lnkUpdateCheck.TabStop = True
        Me.lnkUpdateCheck.Text = "Check now"
        'tabSettings
        Me.tabSettings.AttachedControl = Me.SuperTabControlPanel16
        Me.tabSettings.GlobalItem = False
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Text = "Settings"
        'SuperTabControlPanel8
        Me.SuperTabControlPanel8.Controls.Add(Me.pnlInclusionBackground)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(237, 0)
        Me.SuperTabControlPanel8.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(944, 538)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.tabInclusions
        'pnlInclusionBackground
        Me.pnlInclusionBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlInclusionBackground.Controls.Add(Me.pnlScanInclusions)
        Me.pnlInclusionBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInclusionBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlInclusionBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlInclusionBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlInclusionBackground.Name = "pnlInclusionBackground"
        Me.pnlInclusionBackground.Size = New System.Drawing.Size(944, 538)
        Me.pnlInclusionBackground.TabIndex = 65
        'pnlScanInclusions
        Me.pnlScanInclusions.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlScanInclusions.Controls.Add(Me.lbInclude)
        Me.pnlScanInclusions.Controls.Add(Me.pnlInclusionSidebar)
        Me.pnlScanInclusions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScanInclusions.ForeColor = System.Drawing.Color.Black
        Me.pnlScanInclusions.Location = New System.Drawing.Point(0, 0)
        Me.pnlScanInclusions.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlScanInclusions.Name = "pnlScanInclusions"
        Me.pnlScanInclusions.Size = New System.Drawing.Size(944, 538)
        Me.pnlScanInclusions.TabIndex = 0
        'lbInclude
        Me.lbInclude.BackColor = System.Drawing.Color.White
        Me.lbInclude.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbInclude.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbInclude.ForeColor = System.Drawing.Color.Black
        Me.lbInclude.FormattingEnabled = True
        Me.lbInclude.HorizontalScrollbar = True
        Me.lbInclude.ItemHeight = 25
        Me.lbInclude.Location = New System.Drawing.Point(0, 0)
        Me.lbInclude.Margin = New System.Windows.Forms.Padding(4)
        Me.lbInclude.Name = "lbInclude"
        Me.lbInclude.Size = New System.Drawing.Size(722, 538)
        Me.lbInclude.TabIndex = 63
        'pnlInclusionSidebar
        Me.pnlInclusionSidebar.BackColor = System.Drawing.Color.White
        Me.pnlInclusionSidebar.Controls.Add(Me.groupAddInclusion)
        Me.pnlInclusionSidebar.Controls.Add(Me.GroupBox4)
        Me.pnlInclusionSidebar.Dock = System.Windows.Forms.DockStyle.Right
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlInclusionSidebar, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlInclusionSidebar.ForeColor = System.Drawing.Color.Black
        Me.pnlInclusionSidebar.Location = New System.Drawing.Point(722, 0)
        Me.pnlInclusionSidebar.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlInclusionSidebar.Name = "pnlInclusionSidebar"
        Me.pnlInclusionSidebar.Size = New System.Drawing.Size(222, 538)
        Me.pnlInclusionSidebar.TabIndex = 64
        'groupAddInclusion
        Me.groupAddInclusion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupAddInclusion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.groupAddInclusion.Controls.Add(Me.btnMountDirectory)
        Me.groupAddInclusion.Controls.Add(Me.btnIncludeFile)
        Me.groupAddInclusion.Controls.Add(Me.btnIncludeFolder)
        Me.groupAddInclusion.ForeColor = System.Drawing.Color.Black
        Me.groupAddInclusion.Location = New System.Drawing.Point(9, 12)
        Me.groupAddInclusion.Margin = New System.Windows.Forms.Padding(4)
        Me.groupAddInclusion.Name = "groupAddInclusion"
        Me.groupAddInclusion.Padding = New System.Windows.Forms.Padding(4)
        Me.groupAddInclusion.Size = New System.Drawing.Size(208, 180)
        Me.groupAddInclusion.TabIndex = 61
        Me.groupAddInclusion.TabStop = False
        Me.groupAddInclusion.Text = "Add Inclusion"
        'btnMountDirectory
        Me.btnMountDirectory.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMountDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMountDirectory.BackColor = System.Drawing.Color.White
        Me.btnMountDirectory.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnMountDirectory.Location = New System.Drawing.Point(10, 126)
        Me.btnMountDirectory.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMountDirectory.Name = "btnMountDirectory"
        Me.btnMountDirectory.Size = New System.Drawing.Size(189, 38)
        Me.btnMountDirectory.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMountDirectory.TabIndex = 58
        Me.btnMountDirectory.Tag = "Treat a directory as a Windows image"
        Me.btnMountDirectory.Text = "Mount Directory"
        Me.tooltip_returns_tag.SetToolTip(Me.btnMountDirectory, "Treat a directory as a Windows image")
        Me.btnMountDirectory.Visible = False
        'btnIncludeFile
        Me.btnIncludeFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIncludeFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncludeFile.BackColor = System.Drawing.Color.White
        Me.btnIncludeFile.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnIncludeFile.Location = New System.Drawing.Point(10, 80)
        Me.btnIncludeFile.Margin = New System.Windows.Forms.Padding(4)
        Me.btnIncludeFile.Name = "btnIncludeFile"
        Me.btnIncludeFile.Size = New System.Drawing.Size(189, 38)
        Me.btnIncludeFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIncludeFile.TabIndex = 54
        Me.btnIncludeFile.Text = "Individual File"
        'btnIncludeFolder
        Me.btnIncludeFolder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIncludeFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncludeFolder.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnIncludeFolder.Location = New System.Drawing.Point(10, 33)
        Me.btnIncludeFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnIncludeFolder.Name = "btnIncludeFolder"
        Me.btnIncludeFolder.Size = New System.Drawing.Size(189, 38)
        Me.btnIncludeFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIncludeFolder.TabIndex = 57
        Me.btnIncludeFolder.Text = "Folder/Drive"
        'GroupBox4
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.btnEditInclusionText)
        Me.GroupBox4.Controls.Add(Me.btnClearInclusions)
        Me.GroupBox4.Controls.Add(Me.btnRemoveInclusion)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(9, 201)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(208, 177)
        Me.GroupBox4.TabIndex = 62
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Manage Exclusions"
        'btnEditInclusionText
        Me.btnEditInclusionText.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditInclusionText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditInclusionText.BackColor = System.Drawing.Color.White
        Me.btnEditInclusionText.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnEditInclusionText.Location = New System.Drawing.Point(10, 128)
        Me.btnEditInclusionText.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditInclusionText.Name = "btnEditInclusionText"
        Me.btnEditInclusionText.Size = New System.Drawing.Size(189, 38)
        Me.btnEditInclusionText.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnEditInclusionText.TabIndex = 57
        Me.btnEditInclusionText.Text = "Edit As Text"
        'btnClearInclusions
        Me.btnClearInclusions.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearInclusions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearInclusions.BackColor = System.Drawing.Color.White
        Me.btnClearInclusions.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnClearInclusions.Location = New System.Drawing.Point(10, 81)
        Me.btnClearInclusions.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearInclusions.Name = "btnClearInclusions"
        Me.btnClearInclusions.Size = New System.Drawing.Size(189, 38)
        Me.btnClearInclusions.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearInclusions.TabIndex = 55
        Me.btnClearInclusions.Text = "Clear All"
        'btnRemoveInclusion
        Me.btnRemoveInclusion.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemoveInclusion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveInclusion.BackColor = System.Drawing.Color.White
        Me.btnRemoveInclusion.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnRemoveInclusion.Location = New System.Drawing.Point(10, 33)
        Me.btnRemoveInclusion.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveInclusion.Name = "btnRemoveInclusion"
        Me.btnRemoveInclusion.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRemoveInclusion.Size = New System.Drawing.Size(189, 39)
        Me.btnRemoveInclusion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRemoveInclusion.TabIndex = 56
        Me.btnRemoveInclusion.Text = "Remove Selected"
        'tabInclusions
        Me.tabInclusions.AttachedControl = Me.SuperTabControlPanel8
        Me.tabInclusions.GlobalItem = False
        Me.tabInclusions.Name = "tabInclusions"
        Me.tabInclusions.Text = "Scan Inclusions"
        'SuperTabControlPanel18
        Me.SuperTabControlPanel18.Controls.Add(Me.pnlExclusionBackground)
        Me.SuperTabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel18.Location = New System.Drawing.Point(237, 0)
        Me.SuperTabControlPanel18.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel18.Name = "SuperTabControlPanel18"
        Me.SuperTabControlPanel18.Size = New System.Drawing.Size(944, 538)
        Me.SuperTabControlPanel18.TabIndex = 4
        Me.SuperTabControlPanel18.TabItem = Me.tabIgnore
        'pnlExclusionBackground
        Me.pnlExclusionBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlExclusionBackground.Controls.Add(Me.pnlScanExclusions)
        Me.pnlExclusionBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExclusionBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlExclusionBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlExclusionBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlExclusionBackground.Name = "pnlExclusionBackground"
        Me.pnlExclusionBackground.Size = New System.Drawing.Size(944, 538)
        Me.pnlExclusionBackground.TabIndex = 62
        'pnlScanExclusions
        Me.pnlScanExclusions.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlScanExclusions.Controls.Add(Me.lbIgnore)
        Me.pnlScanExclusions.Controls.Add(Me.pnlExclusionSidebar)
        Me.pnlScanExclusions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScanExclusions.ForeColor = System.Drawing.Color.Black
        Me.pnlScanExclusions.Location = New System.Drawing.Point(0, 0)
        Me.pnlScanExclusions.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlScanExclusions.Name = "pnlScanExclusions"
        Me.pnlScanExclusions.Size = New System.Drawing.Size(944, 538)
        Me.pnlScanExclusions.TabIndex = 0
        'lbIgnore
        Me.lbIgnore.BackColor = System.Drawing.Color.White
        Me.lbIgnore.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbIgnore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbIgnore.ForeColor = System.Drawing.Color.Black
        Me.lbIgnore.FormattingEnabled = True
        Me.lbIgnore.HorizontalScrollbar = True
        Me.lbIgnore.ItemHeight = 25
        Me.lbIgnore.Location = New System.Drawing.Point(0, 0)
        Me.lbIgnore.Margin = New System.Windows.Forms.Padding(4)
        Me.lbIgnore.Name = "lbIgnore"
        Me.lbIgnore.Size = New System.Drawing.Size(722, 538)
        Me.lbIgnore.TabIndex = 48
        'pnlExclusionSidebar
        Me.pnlExclusionSidebar.BackColor = System.Drawing.Color.White
        Me.pnlExclusionSidebar.Controls.Add(Me.groupAddExclusions)
        Me.pnlExclusionSidebar.Controls.Add(Me.GroupBox6)
        Me.pnlExclusionSidebar.Dock = System.Windows.Forms.DockStyle.Right
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.pnlExclusionSidebar, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.pnlExclusionSidebar.ForeColor = System.Drawing.Color.Black
        Me.pnlExclusionSidebar.Location = New System.Drawing.Point(722, 0)
        Me.pnlExclusionSidebar.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlExclusionSidebar.Name = "pnlExclusionSidebar"
        Me.pnlExclusionSidebar.Size = New System.Drawing.Size(222, 538)
        Me.pnlExclusionSidebar.TabIndex = 61
        'groupAddExclusions
        Me.groupAddExclusions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupAddExclusions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.groupAddExclusions.Controls.Add(Me.btnAdd)
        Me.groupAddExclusions.Controls.Add(Me.btnProgramIgnore)
        Me.groupAddExclusions.Controls.Add(Me.btnAddFolder)
        Me.groupAddExclusions.ForeColor = System.Drawing.Color.Black
        Me.groupAddExclusions.Location = New System.Drawing.Point(9, 12)
        Me.groupAddExclusions.Margin = New System.Windows.Forms.Padding(4)
        Me.groupAddExclusions.Name = "groupAddExclusions"
        Me.groupAddExclusions.Padding = New System.Windows.Forms.Padding(4)
        Me.groupAddExclusions.Size = New System.Drawing.Size(208, 180)
        Me.groupAddExclusions.TabIndex = 59
        Me.groupAddExclusions.TabStop = False
        Me.groupAddExclusions.Text = "Add Exclusions"
        'btnAdd
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnAdd.Location = New System.Drawing.Point(10, 80)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(189, 38)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.TabIndex = 54
        Me.btnAdd.Text = "Individual File"
        'btnProgramIgnore
        Me.btnProgramIgnore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnProgramIgnore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProgramIgnore.BackColor = System.Drawing.Color.White
        Me.btnProgramIgnore.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnProgramIgnore.Location = New System.Drawing.Point(10, 126)
        Me.btnProgramIgnore.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProgramIgnore.Name = "btnProgramIgnore"
        Me.btnProgramIgnore.Size = New System.Drawing.Size(189, 38)
        Me.btnProgramIgnore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnProgramIgnore.TabIndex = 58
        Me.btnProgramIgnore.Text = "Specific Program"
        'btnAddFolder
        Me.btnAddFolder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddFolder.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnAddFolder.Location = New System.Drawing.Point(10, 33)
        Me.btnAddFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Size = New System.Drawing.Size(189, 38)
        Me.btnAddFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAddFolder.TabIndex = 57
        Me.btnAddFolder.Text = "Folder/Drive"
        'GroupBox6
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.btnTextEdit)
        Me.GroupBox6.Controls.Add(Me.btnClearAll)
        Me.GroupBox6.Controls.Add(Me.btnRemove)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(9, 201)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(208, 177)
        Me.GroupBox6.TabIndex = 60
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Manage Exclusions"
        'btnTextEdit
        Me.btnTextEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTextEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTextEdit.BackColor = System.Drawing.Color.White
        Me.btnTextEdit.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnTextEdit.Location = New System.Drawing.Point(10, 128)
        Me.btnTextEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTextEdit.Name = "btnTextEdit"
        Me.btnTextEdit.Size = New System.Drawing.Size(189, 38)
        Me.btnTextEdit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTextEdit.TabIndex = 57
        Me.btnTextEdit.Text = "Edit As Text"
        'btnClearAll
        Me.btnClearAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearAll.BackColor = System.Drawing.Color.White
        Me.btnClearAll.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnClearAll.Location = New System.Drawing.Point(10, 81)
        Me.btnClearAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(189, 38)
        Me.btnClearAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll.TabIndex = 55
        Me.btnClearAll.Text = "Clear All"
        'btnRemove
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackColor = System.Drawing.Color.White
        Me.btnRemove.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnRemove.Location = New System.Drawing.Point(10, 33)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRemove.Size = New System.Drawing.Size(189, 39)
        Me.btnRemove.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRemove.TabIndex = 56
        Me.btnRemove.Text = "Remove Selected"
        'tabIgnore
        Me.tabIgnore.AttachedControl = Me.SuperTabControlPanel18
        Me.tabIgnore.GlobalItem = False
        Me.tabIgnore.Name = "tabIgnore"
        Me.tabIgnore.Text = "Scan Exclusions"
        'SuperTabControlPanel13
        Me.SuperTabControlPanel13.Controls.Add(Me.pnlBrowserBackground)
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(237, 0)
        Me.SuperTabControlPanel13.Margin = New System.Windows.Forms.Padding(4)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(1014, 566)
        Me.SuperTabControlPanel13.TabIndex = 1
        Me.SuperTabControlPanel13.TabItem = Me.tabCredits
        'pnlBrowserBackground
        Me.pnlBrowserBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlBrowserBackground.Controls.Add(Me.pnlBrowserForeground)
        Me.pnlBrowserBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowserBackground.ForeColor = System.Drawing.Color.Black
        Me.pnlBrowserBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlBrowserBackground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlBrowserBackground.Name = "pnlBrowserBackground"
        Me.pnlBrowserBackground.Size = New System.Drawing.Size(1014, 566)
        Me.pnlBrowserBackground.TabIndex = 19
        'pnlBrowserForeground
        Me.pnlBrowserForeground.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.pnlBrowserForeground.Controls.Add(Me.CreditsBrowser)
        Me.pnlBrowserForeground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowserForeground.ForeColor = System.Drawing.Color.Black
        Me.pnlBrowserForeground.Location = New System.Drawing.Point(0, 0)
        Me.pnlBrowserForeground.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlBrowserForeground.Name = "pnlBrowserForeground"
        Me.pnlBrowserForeground.Size = New System.Drawing.Size(1014, 566)
        Me.pnlBrowserForeground.TabIndex = 18
        'CreditsBrowser
        Me.CreditsBrowser.AllowWebBrowserDrop = False
        Me.CreditsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreditsBrowser.IsWebBrowserContextMenuEnabled = False
        Me.CreditsBrowser.Location = New System.Drawing.Point(0, 0)
        Me.CreditsBrowser.Margin = New System.Windows.Forms.Padding(4)
        Me.CreditsBrowser.MinimumSize = New System.Drawing.Size(30, 30)
        Me.CreditsBrowser.Name = "CreditsBrowser"
        Me.CreditsBrowser.ScriptErrorsSuppressed = True
        Me.CreditsBrowser.Size = New System.Drawing.Size(1014, 566)
        Me.CreditsBrowser.TabIndex = 17
        Me.CreditsBrowser.WebBrowserShortcutsEnabled = False
        'tabCredits
        Me.tabCredits.AttachedControl = Me.SuperTabControlPanel13
        Me.tabCredits.GlobalItem = False
        Me.tabCredits.Name = "tabCredits"
        Me.tabCredits.Text = "About"
        'tabOptions
        Me.tabOptions.AttachedControl = Me.SuperTabControlPanel9
        Me.tabOptions.GlobalItem = False
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        SuperTabLinearGradientColorTable7.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))}
        SuperTabItemStateColorTable7.Background = SuperTabLinearGradientColorTable7
        SuperTabColorStates4.MouseOver = SuperTabItemStateColorTable7
        SuperTabLinearGradientColorTable8.Colors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))}
        SuperTabItemStateColorTable8.Background = SuperTabLinearGradientColorTable8
        SuperTabColorStates4.Selected = SuperTabItemStateColorTable8
        SuperTabItemColorTable4.Default = SuperTabColorStates4
        Me.tabOptions.TabColor = SuperTabItemColorTable4
        Me.tabOptions.TabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.tabOptions.Text = "Options"
        Me.tabOptions.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        'lblTitle
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Image = Global.System_Ninja.My.Resources.Resources.ninjafavicon
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SingleLineColor = System.Drawing.Color.White
        Me.lblTitle.Text = "System Ninja"
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        'swiSimpleMode
        Me.swiSimpleMode.BorderColor = System.Drawing.Color.Transparent
        Me.swiSimpleMode.ButtonHeight = 34
        Me.swiSimpleMode.ButtonWidth = 105
        Me.swiSimpleMode.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.swiSimpleMode.Name = "swiSimpleMode"
        Me.swiSimpleMode.OffBackColor = System.Drawing.Color.DimGray
        Me.swiSimpleMode.OffText = "Classic"
        Me.swiSimpleMode.OffTextColor = System.Drawing.Color.White
        Me.swiSimpleMode.OnBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.swiSimpleMode.OnText = "Simple"
        Me.swiSimpleMode.OnTextColor = System.Drawing.Color.White
        Me.swiSimpleMode.SwitchFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swiSimpleMode.SwitchWidth = 30
        'btnGetPro
        Me.btnGetPro.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGetPro.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnGetPro.FontBold = True
        Me.btnGetPro.ForeColor = System.Drawing.Color.White
        Me.btnGetPro.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnGetPro.Name = "btnGetPro"
        Me.btnGetPro.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGetPro.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01B)
        Me.btnGetPro.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.btnGetPro.Text = "Upgrade"
        'SuperTabControlPanel3
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(200, 100)
        Me.SuperTabControlPanel3.TabIndex = 0
        'Panel13
        Me.Panel13.BackColor = System.Drawing.Color.Black
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.MaximumSize = New System.Drawing.Size(1, 0)
        Me.Panel13.MinimumSize = New System.Drawing.Size(1, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 1)
        Me.Panel13.TabIndex = 47
        'Panel14
        Me.Panel14.BackColor = System.Drawing.Color.Black
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.Location = New System.Drawing.Point(767, 0)
        Me.Panel14.MaximumSize = New System.Drawing.Size(1, 0)
        Me.Panel14.MinimumSize = New System.Drawing.Size(1, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1, 1)
        Me.Panel14.TabIndex = 48
        'SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel11
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "SuperTabItem1"
        'SuperTabControlPanel11
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(147, 0)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(574, 375)
        Me.SuperTabControlPanel11.TabIndex = 0
        Me.SuperTabControlPanel11.TabItem = Me.SuperTabItem1
        'SuperTabControlPanel14
        Me.SuperTabControlPanel14.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel14.Name = "SuperTabControlPanel14"
        Me.SuperTabControlPanel14.Size = New System.Drawing.Size(200, 100)
        Me.SuperTabControlPanel14.TabIndex = 0
        'SuperTabControlPanel12
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(200, 100)
        Me.SuperTabControlPanel12.TabIndex = 0
        'LabelItem2
        Me.LabelItem2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelItem2.GlobalItem = False
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingRight = 10
        Me.LabelItem2.Text = "Junk Size:"
        Me.LabelItem2.TextAlignment = System.Drawing.StringAlignment.Center
        'StyleManager1
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2016
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer)))
        'ProgressBar
        Me.ProgressBar.BackColor = System.Drawing.Color.DimGray
        Me.ProgressBar.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.ProgressBar.BackgroundStyle.BackgroundImage = Global.System_Ninja.My.Resources.Resources.bgtexture
        Me.ProgressBar.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressBar.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ProgressBar.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressBar.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressBar.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBar.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ProgressBar.BackgroundStyle.TextColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ProgressBar.ChunkColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.ProgressBar.ChunkColor2 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.ProgressBar.ChunkGradientAngle = 90
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me.ProgressBar, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.ProgressBar.FocusCuesEnabled = False
        Me.ProgressBar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar.Location = New System.Drawing.Point(0, 596)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar.MarqueeAnimationSpeed = 30
        Me.ProgressBar.MinimumSize = New System.Drawing.Size(0, 18)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.ProgressBar.Size = New System.Drawing.Size(1178, 18)
        Me.ProgressBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.ProgressBar.TabIndex = 52
        Me.ProgressBar.Text = "0%"
        Me.ProgressBar.TextVisible = True
        Me.ProgressBar.Visible = False
        'UI
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CaptionFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientSize = New System.Drawing.Size(1178, 614)
        Me.Controls.Add(Me.PrimaryTabControl)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.lbStatus)
        Me.DoubleBuffered = True
        Me.StyleManagerAmbient1.SetEnableAmbientSettings(Me, DevComponents.DotNetBar.eAmbientSettings.None)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1032, 557)
        Me.Name = "UI"
        Me.RenderFormIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Ninja 4.0.1"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.mnuJunk.ResumeLayout(False)
        CType(Me.PrimaryTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrimaryTabControl.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.pnlToolsBackground.ResumeLayout(False)
        Me.pnlToolsInner.ResumeLayout(False)
        CType(Me.ToolsTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolsTabControl.ResumeLayout(False)
        Me.tabPanelPlugins.ResumeLayout(False)
        Me.pnlPluginsBackground.ResumeLayout(False)
        Me.pnlPluginsBackground.PerformLayout()
        CType(Me.picClosePlugin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.pnlScanBackground.ResumeLayout(False)
        Me.pnlScanBackground.PerformLayout()
        Me.pnlScanInner.ResumeLayout(False)
        Me.pnlSettings.ResumeLayout(False)
        Me.pnlSettings.PerformLayout()
        Me.SuperTabControlPanel9.ResumeLayout(False)
        Me.pnlOptionsBackground.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.OptionsTabsControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTabsControl.ResumeLayout(False)
        Me.SuperTabControlPanel16.ResumeLayout(False)
        Me.pnlSettingsBackground.ResumeLayout(False)
        Me.pnlSettingsInner.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.groupAdvanced.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.groupUpdate.ResumeLayout(False)
        Me.groupUpdate.PerformLayout()
        Me.pnlProClubSettings.ResumeLayout(False)
        Me.pnlProClubSettings.PerformLayout()
        Me.SuperTabControlPanel8.ResumeLayout(False)
        Me.pnlInclusionBackground.ResumeLayout(False)
        Me.pnlScanInclusions.ResumeLayout(False)
        Me.pnlInclusionSidebar.ResumeLayout(False)
        Me.groupAddInclusion.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.SuperTabControlPanel18.ResumeLayout(False)
        Me.pnlExclusionBackground.ResumeLayout(False)
        Me.pnlScanExclusions.ResumeLayout(False)
        Me.pnlExclusionSidebar.ResumeLayout(False)
        Me.groupAddExclusions.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.SuperTabControlPanel13.ResumeLayout(False)
        Me.pnlBrowserBackground.ResumeLayout(False)
        Me.pnlBrowserForeground.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
