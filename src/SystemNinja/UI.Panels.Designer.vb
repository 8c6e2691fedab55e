Partial Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lnkUpdateCheck As System.Windows.Forms.LinkLabel
    Friend WithEvents boxPreserveUISize As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnProgramIgnore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IgnoreSpecificProgramsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents cboDriveMode As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents groupAdvanced As GroupBox
    Friend WithEvents groupUpdate As GroupBox
    Friend WithEvents groupAddExclusions As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents btnTextEdit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTabControlPanel8 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabInclusions As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents lbInclude As ListBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnEditInclusionText As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearInclusions As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemoveInclusion As DevComponents.DotNetBar.ButtonX
    Friend WithEvents groupAddInclusion As GroupBox
    Friend WithEvents btnIncludeFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnIncludeFolder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlUninstaller As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabUninstaller As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents JunkIcons As ImageList
    Friend WithEvents tooltip_returns_tag As ToolTip
    Friend WithEvents pnlPluginsBackground As Panel
    Friend WithEvents picClosePlugin As PictureBox
    Friend WithEvents lblNoPluginsLink As LinkLabel
    Friend WithEvents lblNoPlugin As Label
    Friend WithEvents btnMountDirectory As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlExclusionSidebar As Panel
    Friend WithEvents pnlExclusionBackground As Panel
    Friend WithEvents pnlScanExclusions As Panel
    Friend WithEvents pnlInclusionSidebar As Panel
    Friend WithEvents pnlInclusionBackground As Panel
    Friend WithEvents pnlScanInclusions As Panel
    Friend WithEvents pnlSettingsInner As Panel
    Friend WithEvents pnlScanBackground As Panel
    Friend WithEvents pnlScanInner As Panel
    Friend WithEvents btnScan As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDrive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lb As ListView
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSettings As Panel
    Friend WithEvents lblScanResults As Label
    Friend WithEvents lblResults As Label
    Friend WithEvents boxFolders As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxMisc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxRecent As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
