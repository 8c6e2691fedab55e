<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIgnoreScripts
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
        Me.lvScripts = New System.Windows.Forms.ListView
        Me.colTitle = New System.Windows.Forms.ColumnHeader
        Me.btnProgramIgnore = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'lvScripts
        '
        Me.lvScripts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvScripts.CheckBoxes = True
        Me.lvScripts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTitle})
        Me.lvScripts.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvScripts.Location = New System.Drawing.Point(12, 12)
        Me.lvScripts.Name = "lvScripts"
        Me.lvScripts.Size = New System.Drawing.Size(255, 125)
        Me.lvScripts.TabIndex = 0
        Me.lvScripts.UseCompatibleStateImageBehavior = False
        Me.lvScripts.View = System.Windows.Forms.View.Details
        '
        'colTitle
        '
        Me.colTitle.Text = "Program Title"
        Me.colTitle.Width = 228
        '
        'btnProgramIgnore
        '
        Me.btnProgramIgnore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnProgramIgnore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProgramIgnore.BackColor = System.Drawing.Color.White
        Me.btnProgramIgnore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnProgramIgnore.Location = New System.Drawing.Point(140, 143)
        Me.btnProgramIgnore.Name = "btnProgramIgnore"
        Me.btnProgramIgnore.Size = New System.Drawing.Size(127, 25)
        Me.btnProgramIgnore.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnProgramIgnore.TabIndex = 59
        Me.btnProgramIgnore.Text = "Ignore Checked"
        '
        'frmIgnoreScripts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(279, 174)
        Me.Controls.Add(Me.btnProgramIgnore)
        Me.Controls.Add(Me.lvScripts)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIgnoreScripts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ignore Specific Programs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvScripts As System.Windows.Forms.ListView
    Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnProgramIgnore As DevComponents.DotNetBar.ButtonX
End Class
