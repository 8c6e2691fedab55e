<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIncludeFolder
    Inherits DevComponents.DotNetBar.Office2007Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnBrowseDrive = New DevComponents.DotNetBar.ButtonX
        Me.txtDrive = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEntireFolder = New System.Windows.Forms.RadioButton
        Me.btnRecurseFiles = New System.Windows.Forms.RadioButton
        Me.txtExtension = New System.Windows.Forms.TextBox
        Me.lblExt = New System.Windows.Forms.Label
        Me.btnCreate = New DevComponents.DotNetBar.ButtonX
        Me.boxRecurse = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SuspendLayout()
        '
        'btnBrowseDrive
        '
        Me.btnBrowseDrive.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBrowseDrive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseDrive.BackColor = System.Drawing.Color.White
        Me.btnBrowseDrive.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBrowseDrive.Location = New System.Drawing.Point(360, 30)
        Me.btnBrowseDrive.Name = "btnBrowseDrive"
        Me.btnBrowseDrive.Size = New System.Drawing.Size(62, 23)
        Me.btnBrowseDrive.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnBrowseDrive.TabIndex = 62
        Me.btnBrowseDrive.Text = "Browse"
        '
        'txtDrive
        '
        Me.txtDrive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDrive.Location = New System.Drawing.Point(12, 30)
        Me.txtDrive.Name = "txtDrive"
        Me.txtDrive.Size = New System.Drawing.Size(342, 25)
        Me.txtDrive.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 19)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Select a folder for System Ninja to detect as junk"
        '
        'btnEntireFolder
        '
        Me.btnEntireFolder.AutoSize = True
        Me.btnEntireFolder.Checked = True
        Me.btnEntireFolder.Location = New System.Drawing.Point(15, 63)
        Me.btnEntireFolder.Name = "btnEntireFolder"
        Me.btnEntireFolder.Size = New System.Drawing.Size(187, 23)
        Me.btnEntireFolder.TabIndex = 64
        Me.btnEntireFolder.TabStop = True
        Me.btnEntireFolder.Text = "Delete the entire directory"
        Me.btnEntireFolder.UseVisualStyleBackColor = True
        '
        'btnRecurseFiles
        '
        Me.btnRecurseFiles.AutoSize = True
        Me.btnRecurseFiles.Location = New System.Drawing.Point(15, 88)
        Me.btnRecurseFiles.Name = "btnRecurseFiles"
        Me.btnRecurseFiles.Size = New System.Drawing.Size(230, 23)
        Me.btnRecurseFiles.TabIndex = 65
        Me.btnRecurseFiles.Text = "Delete files contained in directory"
        Me.btnRecurseFiles.UseVisualStyleBackColor = True
        '
        'txtExtension
        '
        Me.txtExtension.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExtension.Enabled = False
        Me.txtExtension.Location = New System.Drawing.Point(162, 107)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Size = New System.Drawing.Size(69, 25)
        Me.txtExtension.TabIndex = 66
        Me.txtExtension.Text = "*.*"
        '
        'lblExt
        '
        Me.lblExt.AutoSize = True
        Me.lblExt.Enabled = False
        Me.lblExt.Location = New System.Drawing.Point(79, 110)
        Me.lblExt.Name = "lblExt"
        Me.lblExt.Size = New System.Drawing.Size(77, 19)
        Me.lblExt.TabIndex = 67
        Me.lblExt.Text = "- Extension"
        '
        'btnCreate
        '
        Me.btnCreate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.BackColor = System.Drawing.Color.White
        Me.btnCreate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCreate.Location = New System.Drawing.Point(302, 125)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(120, 28)
        Me.btnCreate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCreate.TabIndex = 68
        Me.btnCreate.Text = "Create Inclusion"
        '
        'boxRecurse
        '
        Me.boxRecurse.BackgroundStyle.Class = ""
        Me.boxRecurse.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxRecurse.Enabled = False
        Me.boxRecurse.FocusCuesEnabled = False
        Me.boxRecurse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxRecurse.Location = New System.Drawing.Point(82, 132)
        Me.boxRecurse.Name = "boxRecurse"
        Me.boxRecurse.Size = New System.Drawing.Size(176, 23)
        Me.boxRecurse.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.boxRecurse.TabIndex = 69
        Me.boxRecurse.Tag = "Delete files contained in subfolders?"
        Me.boxRecurse.Text = "Scan subdirectories?"
        Me.boxRecurse.TextColor = System.Drawing.Color.Black
        '
        'frmIncludeFolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(434, 164)
        Me.Controls.Add(Me.boxRecurse)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.txtExtension)
        Me.Controls.Add(Me.btnRecurseFiles)
        Me.Controls.Add(Me.btnEntireFolder)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowseDrive)
        Me.Controls.Add(Me.txtDrive)
        Me.Controls.Add(Me.lblExt)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIncludeFolder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Include Folder/Drive"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnBrowseDrive As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtDrive As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEntireFolder As System.Windows.Forms.RadioButton
    Friend WithEvents btnRecurseFiles As System.Windows.Forms.RadioButton
    Friend WithEvents txtExtension As System.Windows.Forms.TextBox
    Friend WithEvents lblExt As System.Windows.Forms.Label
    Friend WithEvents btnCreate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents boxRecurse As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
