<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowserRunning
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
        Me.lb = New System.Windows.Forms.ListView()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnSkip = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lb
        '
        Me.lb.BackColor = System.Drawing.Color.Gainsboro
        Me.lb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb.ForeColor = System.Drawing.Color.Black
        Me.lb.FullRowSelect = True
        Me.lb.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lb.HideSelection = False
        Me.lb.Location = New System.Drawing.Point(12, 12)
        Me.lb.MultiSelect = False
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(302, 129)
        Me.lb.TabIndex = 52
        Me.lb.UseCompatibleStateImageBehavior = False
        Me.lb.View = System.Windows.Forms.View.Details
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(184, 147)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(130, 27)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnClose.TabIndex = 57
        Me.btnClose.Text = "Close All Browsers"
        '
        'btnSkip
        '
        Me.btnSkip.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSkip.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnSkip.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip.Location = New System.Drawing.Point(48, 147)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(130, 27)
        Me.btnSkip.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnSkip.TabIndex = 56
        Me.btnSkip.Text = "Skip"
        '
        'frmBrowserRunning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(326, 179)
        Me.Controls.Add(Me.btnSkip)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lb)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrowserRunning"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Please close running web browsers before cleaning"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lb As System.Windows.Forms.ListView
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSkip As DevComponents.DotNetBar.ButtonX
End Class
