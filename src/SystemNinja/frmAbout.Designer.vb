<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.pnlAbout = New System.Windows.Forms.Panel()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtVersion = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSupport = New DevComponents.DotNetBar.ButtonX()
        Me.CreditsBrowser = New System.Windows.Forms.WebBrowser()
        Me.pnlAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlAbout
        '
        Me.pnlAbout.BackColor = System.Drawing.Color.Transparent
        Me.pnlAbout.Controls.Add(Me.btnClose)
        Me.pnlAbout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAbout.Location = New System.Drawing.Point(164, 308)
        Me.pnlAbout.MaximumSize = New System.Drawing.Size(0, 30)
        Me.pnlAbout.MinimumSize = New System.Drawing.Size(0, 30)
        Me.pnlAbout.Name = "pnlAbout"
        Me.pnlAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlAbout.Size = New System.Drawing.Size(407, 30)
        Me.pnlAbout.TabIndex = 14
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(312, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(92, 24)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Close"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 11)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Build Number:"
        '
        'txtVersion
        '
        Me.txtVersion.AutoSize = True
        Me.txtVersion.BackColor = System.Drawing.Color.Transparent
        Me.txtVersion.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersion.ForeColor = System.Drawing.Color.White
        Me.txtVersion.Location = New System.Drawing.Point(67, 24)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(37, 11)
        Me.txtVersion.TabIndex = 15
        Me.txtVersion.Text = "02020000"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.aboutskin
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.aboutside
        Me.PictureBox1.Location = New System.Drawing.Point(0, 39)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 299)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.top
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtVersion)
        Me.Panel2.Controls.Add(Me.btnSupport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(571, 39)
        Me.Panel2.TabIndex = 1
        '
        'btnSupport
        '
        Me.btnSupport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSupport.BackColor = System.Drawing.Color.Transparent
        Me.btnSupport.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSupport.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupport.Location = New System.Drawing.Point(473, 8)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(92, 22)
        Me.btnSupport.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnSupport.TabIndex = 16
        Me.btnSupport.Text = "Support Forum"
        '
        'CreditsBrowser
        '
        Me.CreditsBrowser.AllowNavigation = False
        Me.CreditsBrowser.AllowWebBrowserDrop = False
        Me.CreditsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreditsBrowser.IsWebBrowserContextMenuEnabled = False
        Me.CreditsBrowser.Location = New System.Drawing.Point(164, 39)
        Me.CreditsBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.CreditsBrowser.Name = "CreditsBrowser"
        Me.CreditsBrowser.ScriptErrorsSuppressed = True
        Me.CreditsBrowser.Size = New System.Drawing.Size(407, 269)
        Me.CreditsBrowser.TabIndex = 16
        Me.CreditsBrowser.WebBrowserShortcutsEnabled = False
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(571, 338)
        Me.Controls.Add(Me.CreditsBrowser)
        Me.Controls.Add(Me.pnlAbout)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FlattenMDIBorder = False
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About System Ninja"
        Me.pnlAbout.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlAbout As System.Windows.Forms.Panel
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtVersion As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CreditsBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents btnSupport As DevComponents.DotNetBar.ButtonX
End Class
