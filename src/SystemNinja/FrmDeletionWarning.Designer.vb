<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeletionWarning
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.boxDontShowAgain = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.boxCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemove = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(307, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "This will permanently delete the listed files. Are you sure?"
        '
        'boxDontShowAgain
        '
        Me.boxDontShowAgain.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.boxDontShowAgain.BackgroundStyle.Class = ""
        Me.boxDontShowAgain.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.boxDontShowAgain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.boxDontShowAgain.FocusCuesEnabled = False
        Me.boxDontShowAgain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDontShowAgain.Location = New System.Drawing.Point(0, 92)
        Me.boxDontShowAgain.Name = "boxDontShowAgain"
        Me.boxDontShowAgain.Size = New System.Drawing.Size(350, 23)
        Me.boxDontShowAgain.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.boxDontShowAgain.TabIndex = 64
        Me.boxDontShowAgain.Text = "Don't ask me this again"
        '
        'boxCancel
        '
        Me.boxCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.boxCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.boxCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.boxCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxCancel.ForeColor = System.Drawing.Color.Black
        Me.boxCancel.ImageTextSpacing = 2
        Me.boxCancel.Location = New System.Drawing.Point(181, 47)
        Me.boxCancel.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.boxCancel.Name = "boxCancel"
        Me.boxCancel.Size = New System.Drawing.Size(138, 24)
        Me.boxCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.boxCancel.TabIndex = 65
        Me.boxCancel.Text = "Cancel"
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemove.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.ImageTextSpacing = 2
        Me.btnRemove.Location = New System.Drawing.Point(15, 47)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(138, 24)
        Me.btnRemove.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnRemove.TabIndex = 66
        Me.btnRemove.Text = "Continue Removal"
        '
        'frmDeletionWarning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(350, 115)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.boxCancel)
        Me.Controls.Add(Me.boxDontShowAgain)
        Me.Controls.Add(Me.Label8)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDeletionWarning"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirm file deletion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents boxDontShowAgain As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
End Class
