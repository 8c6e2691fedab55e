' Holds the fields of the main window, a DevComponents MetroForm: scan counters and flags, plus
' the checkboxes, panels, tab, background worker, switch and progress bar used by the form's other
' parts. Each WithEvents field lets methods declared with a Handles clause on it receive that
' control's events.
Imports DevComponents.AdvTree
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports System.ComponentModel
Imports DevComponents.DotNetBar.Metro

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UI
    Inherits MetroForm
    ''' <summary>
    ''' As a constant, its value is fixed when the program is built, so any check against it cannot
    ''' change at run time.
    ''' </summary>
    Public Const pro_version As Boolean = True

    ''' <summary>
    ''' Both counters start at zero for each new form instance.
    ''' </summary>
    Dim total_found_files, previous_file_count As Integer
    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Dim reboot As Boolean
    Dim string_files_scanned As String
    ''' <summary>
    '''              Structs that are pro only such as all search results items and startup items are saved in here
    ''' </summary>
    ''' <remarks></remarks>
    Friend cross_thread_data As CrossThreadData
    ''' <summary>
    ''' Starts False until some code sets it.
    ''' </summary>
    Dim comprehensive_scan As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each cleaning-category checkbox is WithEvents, so assigning a different control to the field
    ''' moves its Handles-bound event handlers to the new one.
    ''' </summary>
    Friend WithEvents boxDumps As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxLogs As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxCache As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxHistory As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxCookies As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxFolderConfig As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxGames As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxThumbs As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxMac As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxRecycle As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents boxTemp As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnlBrowserBackground As System.Windows.Forms.Panel
    Friend WithEvents pnlBrowserForeground As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents pnlToolsInner As System.Windows.Forms.Panel
    Friend WithEvents pnlToolsBackground As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsBackground As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlDuplicate As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabDuplicate As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so code there must not touch these controls directly;
    ''' ProgressChanged and RunWorkerCompleted are raised on the UI thread when the worker was
    ''' started from it.
    ''' </summary>
    Friend WithEvents DeleteWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents swiSimpleMode As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents pnlProClubSettings As System.Windows.Forms.Panel
    Friend WithEvents lblConfirm As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnCheckEmail As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SearchResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGetPro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents StyleManagerAmbient1 As DevComponents.DotNetBar.StyleManagerAmbient
    Friend WithEvents ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
