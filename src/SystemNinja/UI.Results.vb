Imports System.IO

Partial Public Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    ''' <summary>
    ''' Asks to close running browsers before a drive scan that cleans browser data.
    ''' </summary>
    Friend show_browser_close_dialog As Boolean = True
    Friend support_url As String = "http://forum.example/forum"
    Friend subscription_email_address As String
    ''' <summary>
    ''' The licensing server the subscription e-mail check asks; the setting licensing_server in
    ''' the program's .config replaces the address.
    ''' </summary>
    Friend licensing_server As String = If(Configuration.ConfigurationManager.AppSettings("licensing_server"), "https://licensing.example")

    Private Sub UI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The language saved before the last restart comes first, then the system's.
        If routines_language.language = "" Then routines_language.language = My.Settings.language
        If routines_language.language = "" Then routines_language.language = routines_language.get_system_language()
        ' The results list's columns: path, size and type. translate_strings sets their captions.
        lb.Columns.Add("", CInt(lb.Width * 0.6), HorizontalAlignment.Left)
        lb.Columns.Add("", CInt(lb.Width * 0.15), HorizontalAlignment.Left)
        lb.Columns.Add("", CInt(lb.Width * 0.22), HorizontalAlignment.Left)
        ' Every localizations\lang.NAME.locale file offers the language NAME.
        If Directory.Exists(ApplicationDirectory & "\localizations") Then
            For Each locale As String In Directory.GetFiles(ApplicationDirectory & "\localizations", "lang.*.locale")
                cboLanguage.Items.Add(Path.GetFileName(locale).Replace("lang.", "").Replace(".locale", ""))
            Next
        End If
        routines_language.translate_strings()
        custom_skin()
    End Sub

    ''' <summary>
    ''' Lists a junk file, or a folder (isFolder) with the size of its contents, under its category,
    ''' unless the ignore list excludes the path or the category or it is listed already. It may be
    ''' called from the scanning thread; the row is added on the UI thread.
    ''' </summary>
    Public Sub AddJunk(ByVal path As String, ByVal category As String, ByVal isFolder As Boolean)
        Try
            If cross_thread_data.ExcludeItem(path) Or cross_thread_data.ExcludeItem(category) Or cross_thread_data.FileAlreadyDetected(path) Then Exit Sub
            cross_thread_data.add_file(path)
            Dim size As Double = If(isFolder, GetContentsSize(path), New FileInfo(path).Length)
            Dim item As New ListViewItem(New String() {path, FormatNumber(size / 1024, 2, , , TriState.False), category})
            item.ImageKey = junk_icon(category)
            If lb.InvokeRequired Then
                lb.Invoke(New AddItem(AddressOf add_junk_item), item, size.ToString())
            Else
                add_junk_item(item, size.ToString())
            End If
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row and updates the count, the total size and the header, e.g. "3 Files Found
    ''' (1.25MiB)".
    ''' </summary>
    Private Sub add_junk_item(ByVal item As ListViewItem, ByVal file_size_string As String)
        lb.Items.Add(item)
        files_found += 1
        cumulative_file_size += CDbl(file_size_string)
        lb.Columns(0).Text = files_found & " " & files_found_string & Math.Round(cumulative_file_size / 1048576, 2) & "MiB)"
        lblResults.Text = lb.Columns(0).Text
    End Sub

    ''' <summary>
    ''' The key in JunkIcons of the category's browser or kind, the temp icon for the rest.
    ''' </summary>
    Private Function junk_icon(ByVal category As String) As String
        If category.Contains("Chrome") Then Return "chrome.png"
        If category.Contains("Firefox") Then Return "firefox.png"
        If category.Contains("Opera") Then Return "opera.png"
        If category.StartsWith("Internet") Then Return "ie.png"
        If category.Contains("Edge") Then Return "Edge.png"
        If category.Contains("Pale") Then Return "palemoon.png"
        If category.Contains("Recycle") Then Return "recycle.png"
        If category.Contains("Windows") Then Return "windows.png"
        Return "temp.png"
    End Function

    ''' <summary>
    ''' Shows the share of files scanned against the previous scan's count. The first scan has no
    ''' count to go by and keeps the marquee.
    ''' </summary>
    Private Sub AddAll(ByVal num As Double)
        If previous_file_count > 0 Then setProgress(CInt(num / previous_file_count * 100))
    End Sub

    ''' <summary>
    ''' Puts the window back into its idle state once a scan ends or is cancelled. It may run more
    ''' than once for one scan.
    ''' </summary>
    Public Sub scan_completed()
        previous_file_count = total_found_files
        setProgress(100)
        btnScan.Text = routines_language.get_string("Scan For Junk")
        pnlSettings.Enabled = True
        swiSimpleMode.Enabled = True
        Cursor = Cursors.Default
        btnDelete.Enabled = lb.Items.Count > 0
        lb_SelectedIndexChanged(lb, EventArgs.Empty)
    End Sub

    Private Sub show_search_bar(ByVal show As Boolean)
        txtSearch.Visible = show
        txtSearch.Text = If(show, get_string("Search...", ""), "")
        If show Then txtSearch.Select()
    End Sub

    Public Sub reboot_app()
        Application.Restart()
    End Sub

    Private Function get_listview_items(ByVal list As ListView, ByVal selectedOnly As Boolean) As List(Of ListViewItem)
        If selectedOnly Then Return list.SelectedItems.Cast(Of ListViewItem)().ToList()
        Return list.Items.Cast(Of ListViewItem)().ToList()
    End Function

    Private Function FileCount(ByVal path As String, ByVal recurse As Boolean) As Integer
        Return Directory.GetFiles(path, "*", If(recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)).Length
    End Function

    Private Function FolderCount(ByVal path As String, ByVal recurse As Boolean) As Integer
        Return Directory.GetDirectories(path, "*", If(recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)).Length
    End Function

End Class
