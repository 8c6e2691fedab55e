<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcessManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvProcess = New System.Windows.Forms.ListView()
        Me.mnuProcessManager = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EndProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForceQuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenContainingFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.KillAllInstancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnEndProcess = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnManualKill = New DevComponents.DotNetBar.ButtonX()
        Me.txtManualKill = New System.Windows.Forms.TextBox()
        Me.pnlBackground = New System.Windows.Forms.Panel()
        Me.mnuProcessManager.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvProcess
        '
        Me.lvProcess.BackColor = System.Drawing.Color.White
        Me.lvProcess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvProcess.ContextMenuStrip = Me.mnuProcessManager
        Me.lvProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvProcess.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvProcess.ForeColor = System.Drawing.Color.Black
        Me.lvProcess.FullRowSelect = True
        Me.lvProcess.HideSelection = False
        Me.lvProcess.Location = New System.Drawing.Point(0, 0)
        Me.lvProcess.Name = "lvProcess"
        Me.lvProcess.Size = New System.Drawing.Size(551, 286)
        Me.lvProcess.SmallImageList = Me.ImageList1
        Me.lvProcess.TabIndex = 56
        Me.lvProcess.UseCompatibleStateImageBehavior = False
        Me.lvProcess.View = System.Windows.Forms.View.Details
        '
        'mnuProcessManager
        '
        Me.mnuProcessManager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EndProcessToolStripMenuItem, Me.ForceQuitToolStripMenuItem, Me.OpenContainingFolderToolStripMenuItem, Me.ToolStripSeparator2, Me.KillAllInstancesToolStripMenuItem, Me.ToolStripSeparator1, Me.ExportAsToolStripMenuItem})
        Me.mnuProcessManager.Name = "mnuProcessManager"
        Me.mnuProcessManager.ShowImageMargin = False
        Me.mnuProcessManager.Size = New System.Drawing.Size(157, 126)
        '
        'EndProcessToolStripMenuItem
        '
        Me.EndProcessToolStripMenuItem.Name = "EndProcessToolStripMenuItem"
        Me.EndProcessToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.EndProcessToolStripMenuItem.Text = "End Process"
        '
        'ForceQuitToolStripMenuItem
        '
        Me.ForceQuitToolStripMenuItem.Name = "ForceQuitToolStripMenuItem"
        Me.ForceQuitToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ForceQuitToolStripMenuItem.Text = "Force Quit"
        '
        'OpenContainingFolderToolStripMenuItem
        '
        Me.OpenContainingFolderToolStripMenuItem.Name = "OpenContainingFolderToolStripMenuItem"
        Me.OpenContainingFolderToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OpenContainingFolderToolStripMenuItem.Text = "Open File Location"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(153, 6)
        '
        'KillAllInstancesToolStripMenuItem
        '
        Me.KillAllInstancesToolStripMenuItem.Name = "KillAllInstancesToolStripMenuItem"
        Me.KillAllInstancesToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.KillAllInstancesToolStripMenuItem.Text = "Kill all instances"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(153, 6)
        '
        'ExportAsToolStripMenuItem
        '
        Me.ExportAsToolStripMenuItem.Name = "ExportAsToolStripMenuItem"
        Me.ExportAsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ExportAsToolStripMenuItem.Text = "Save list to text file..."
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnEndProcess
        '
        Me.btnEndProcess.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEndProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEndProcess.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEndProcess.Location = New System.Drawing.Point(311, 3)
        Me.btnEndProcess.Name = "btnEndProcess"
        Me.btnEndProcess.Size = New System.Drawing.Size(237, 30)
        Me.btnEndProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnEndProcess.TabIndex = 6
        Me.btnEndProcess.Text = "Force Quit"
        Me.btnEndProcess.Tooltip = "Careful! This tool is very aggressive."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnManualKill)
        Me.Panel1.Controls.Add(Me.txtManualKill)
        Me.Panel1.Controls.Add(Me.btnEndProcess)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 286)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 38)
        Me.Panel1.TabIndex = 57
        '
        'btnManualKill
        '
        Me.btnManualKill.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnManualKill.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnManualKill.Location = New System.Drawing.Point(176, 3)
        Me.btnManualKill.Name = "btnManualKill"
        Me.btnManualKill.Size = New System.Drawing.Size(47, 30)
        Me.btnManualKill.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnManualKill.TabIndex = 8
        Me.btnManualKill.Text = "Kill"
        Me.btnManualKill.Tooltip = "Careful! This tool is very aggressive."
        '
        'txtManualKill
        '
        Me.txtManualKill.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManualKill.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.txtManualKill.Location = New System.Drawing.Point(3, 6)
        Me.txtManualKill.Name = "txtManualKill"
        Me.txtManualKill.Size = New System.Drawing.Size(167, 25)
        Me.txtManualKill.TabIndex = 7
        Me.txtManualKill.Text = "example.exe"
        '
        'pnlBackground
        '
        Me.pnlBackground.BackColor = System.Drawing.Color.White
        Me.pnlBackground.Controls.Add(Me.lvProcess)
        Me.pnlBackground.Controls.Add(Me.Panel1)
        Me.pnlBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(551, 324)
        Me.pnlBackground.TabIndex = 58
        '
        'ProcessManager
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(551, 324)
        Me.Controls.Add(Me.pnlBackground)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ProcessManager"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "ProcessManager"
        Me.mnuProcessManager.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvProcess As System.Windows.Forms.ListView
    Friend WithEvents btnEndProcess As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnManualKill As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtManualKill As System.Windows.Forms.TextBox
    Friend WithEvents mnuProcessManager As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KillAllInstancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents ForceQuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndProcessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ExportAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenContainingFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
