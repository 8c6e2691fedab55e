' Handles the main form's events for scanning, deleting and ignoring junk files, and hosts module
' and plugin forms inside its tabs. A scan starts in btnScan_Click, which gathers the locations
' and hands them to AnalysisWorker; its DoWork fills the list and then calls back to the UI thread
' to run scripts and finish the scan. Deletion passes rows of lb to DeleteWorker, and its
' completion handler drops the rows whose paths are gone. Button captions double as state:
' btnScan's text tells start from cancel, and btnDelete's text tells which rows go and whether a
' deletion is running, so every check compares against routines_language.get_string. Module and
' plugin assemblies are loaded into panels on demand by load_module.
Imports System.IO
Imports ListViewItem = System.Windows.Forms.ListViewItem
Imports System.ComponentModel
Imports ColumnClickEventArgs = System.Windows.Forms.ColumnClickEventArgs
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar

Partial Public Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    ''' <summary>
    ''' One button both starts and cancels a scan, and its localized caption decides which. Starting
    ''' resets the counters, the list and the delete button, then scans either drives or one chosen
    ''' folder.
    ''' </summary>
    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        Try
            ' The caption is compared with the translated string, so any text other than the scan
            ' or cancel label makes the click do nothing.
            If btnScan.Text = routines_language.get_string("Scan For Junk") Then
                Cursor = Cursors.WaitCursor
                files_found = 0
                cumulative_file_size = 0
                total_found_files = 0
                lb.Items.Clear()
                ProgressBar.Value = 0
                lb.Columns(0).Text = routines_language.get_string("0 Files Found (0MiB)")
                lblResults.Text = lb.Columns(0).Text
                show_search_bar(False)
                btnDelete.Enabled = False
                btnDelete.Text = routines_language.get_string("Delete Files")
                swiSimpleMode.Enabled = False

                ' The worker reads cross_thread_data instead of the form's controls; it is built
                ' here on the UI thread before the worker starts.
                cross_thread_data = New CrossThreadData(get_mounted_system_drives, btnFolder.Checked)

                string_files_scanned = routines_language.get_string("Files Scanned:")

                Dim scan_locations As New System.Collections.Generic.List(Of String)

                If btnDrive.Checked = True Then
                    ' The browser-running dialog appears only when the dialog setting is on and at
                    ' least one browser option is checked. With the setting off, browser cleaning
                    ' is skipped outright.
                    If (show_browser_close_dialog = True) Then
                        If (boxCookies.Checked Or boxCache.Checked Or boxHistory.Checked) Then
                            If is_browser_running() = True Then frmBrowserRunning.ShowDialog()
                        End If
                    Else
                        frmBrowserRunning.SkipBrowserCleaning()
                    End If

                    ' With no earlier file count to measure against, the bar runs as a marquee
                    ' until setProgress gets a real percentage.
                    If previous_file_count < 1 Then
                        start_progress_marquee(True)
                    End If


                    ' The drive mode is chosen by comparing the combo text with translated
                    ' strings. A text matching none of them leaves scan_locations empty, and the
                    ' worker then only looks at browser junk.
                    If cboDriveMode.Text = routines_language.get_string("Show the Drive Selector dialog") Then
                        frmDriveSelector.ShowDialog()
                        For Each device As System.Windows.Forms.ListViewItem In frmDriveSelector.lbDrives.CheckedItems
                            scan_locations.Add(device.SubItems(0).Text)
                        Next
                    ElseIf cboDriveMode.Text = routines_language.get_string("Only scan the system drive") Then
                        scan_locations.Add(Environment.ExpandEnvironmentVariables("%SystemDrive%\"))
                    ElseIf (cboDriveMode.Text = routines_language.get_string("Scan all available drives")) Then
                        ' Logical drives whose root does not currently exist, such as an empty
                        ' removable drive, are left out.
                        For Each drive As String In System.IO.Directory.GetLogicalDrives
                            If System.IO.Directory.Exists(drive) Then
                                scan_locations.Add(drive)
                            End If
                        Next
                    End If

                    ProgressBar.Visible = True

                    Try
                        AnalysisWorker.WorkerReportsProgress = False
                        AnalysisWorker.WorkerSupportsCancellation = True
                        ' RunWorkerAsync throws while the worker is still busy, which the Catch
                        ' below turns into the busy message and a reset through scan_completed.
                        AnalysisWorker.RunWorkerAsync(scan_locations)
                        ' The label only becomes "Cancel" once the worker has been started.
                        btnScan.Text = routines_language.get_string("Cancel")
                        pnlSettings.Enabled = False
                    Catch ex As Exception
                        write_error(ex)
                        display_tooltip_alert(routines_language.get_string("The scanning engine is currently busy. Please try again."))
                        scan_completed()
                    End Try

                ElseIf btnFolder.Checked = True Then
                    Dim fbd As New FolderBrowserDialog
                    fbd.ShowNewFolderButton = False
                    If fbd.ShowDialog() = DialogResult.OK Then

                        scan_locations.Add(fbd.SelectedPath)
                        ' A folder scan always starts in marquee mode, whatever
                        ' previous_file_count holds.
                        start_progress_marquee(True)

                        Try
                            AnalysisWorker.WorkerReportsProgress = False
                            AnalysisWorker.WorkerSupportsCancellation = True
                            AnalysisWorker.RunWorkerAsync(scan_locations)
                            btnScan.Text = routines_language.get_string("Cancel")
                            pnlSettings.Enabled = False
                        Catch ex As Exception
                            write_error(ex)
                            display_tooltip_alert(routines_language.get_string("The scanning engine is currently busy. Please try again."))
                            scan_completed()
                        End Try
                    Else
                        Cursor = Cursors.Default 'the user cancelled out of folder selection
                    End If

                End If

            ElseIf btnScan.Text = routines_language.get_string("Cancel") Then

                ' CancelAsync only sets a flag. The worker sees it between locations, so the UI is
                ' reset here at once without waiting for the worker to stop.
                AnalysisWorker.CancelAsync()
                scan_completed()

                If ProgressBar.Value > 100 Then
                    ProgressBar.Value = 0
                End If

            End If

        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Scans each location, then the browsers' junk on the mounted drives unless the browser is
    ''' being skipped, then runs the rule files and scripts on the UI thread. execute_scripts ends
    ''' with scan_completed. A cancelled scan stops after the folder it is in.
    ''' </summary>
    Private Sub AnalysisWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles AnalysisWorker.DoWork
        For Each location As String In e.Argument
            ScanFiles(location, "*")
            If AnalysisWorker.CancellationPending Then Exit Sub
        Next
        If cross_thread_data.CleanBrowser("Opera") Then GetOperaJunk()
        If cross_thread_data.CleanBrowser("IE") Then GetInternetExplorerJunk()
        If AnalysisWorker.CancellationPending Then Exit Sub
        ' Invoke blocks the worker until each delegate returns, so UI_Thread_Scripts_Exec has
        ' finished before execute_scripts begins.
        Invoke(New ExecuteScripts(AddressOf UI_Thread_Scripts_Exec))
        Invoke(New ExecuteScripts(AddressOf execute_scripts))
    End Sub

    ''' <summary>
    ''' The caption "Delete Everything" needs confirmation when it is enabled. "Delete Files"
    ''' deletes the rows chosen by get_listview_items without asking.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim files_to_be_removed As New List(Of ListViewItem)
        Dim delete_everything As Boolean = False

        If btnDelete.Text = routines_language.get_string("Delete Everything") Then

            If show_delete_file_confirmation = True Then frmDeletionWarning.ShowDialog()

            delete_everything = True

        End If

        ' "Delete Files" always goes ahead. "Delete Everything" goes ahead only when continue_removal
        ' is True; with the confirmation turned off no dialog is shown and its last value decides.
        If delete_everything = False Or frmDeletionWarning.continue_removal = True Then

            ' The list is disabled along with the buttons so the selection cannot change during
            ' the deletion, because the completion handler reads lb.SelectedItems to decide which
            ' rows to drop.
            btnDelete.Enabled = False
            btnScan.Enabled = False
            btnDelete.Text = routines_language.get_string("Deleting...")
            Cursor = Cursors.WaitCursor
            start_progress_marquee(True)

            lb.Enabled = False


            If delete_everything = True Then
                ' The second argument picks the rows. False gives the whole list, as in the
                ' completion handler, and True gives the selection, as in mnuIgnore_Click.
                DeleteWorker.RunWorkerAsync(get_listview_items(lb, False))
            Else
                DeleteWorker.RunWorkerAsync(get_listview_items(lb, True))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 0 of each row holds the path and column 2 holds the category. Every delete has its
    ''' own Try, so one locked file is logged and the loop goes on with the next row.
    ''' </summary>
    Private Sub DeleteWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DeleteWorker.DoWork
        Try
            Dim files_to_be_removed As List(Of ListViewItem) = e.Argument

            For Each deletion_item As ListViewItem In files_to_be_removed
                Dim file_path As String = deletion_item.SubItems(0).Text
                Dim file_category As String = deletion_item.SubItems(2).Text

                ' Rows whose category starts with a browser's name are left alone while that
                ' browser's process is running. They remain on disk and so stay listed afterwards.
                If file_category.StartsWith(routines_language.get_string("Chrome")) Then
                    If ProcessRunning("chrome") = True Then
                        Continue For
                    End If
                ElseIf file_category.StartsWith(routines_language.get_string("Firefox")) Then
                    If ProcessRunning("firefox") = True Then
                        Continue For
                    End If
                End If

                ' A path ending in a backslash marks a folder, which is removed together with its
                ' contents. Any other path is treated as a single file.
                If file_path.EndsWith("\") Then
                    If IO.Directory.Exists(file_path) Then
                        Try
                            IO.Directory.Delete(file_path, True)
                        Catch ex As Exception
                            write_error(ex)
                        End Try
                    End If
                Else
                    ' A path that has already gone is skipped silently, without an error.
                    If IO.File.Exists(file_path) Then
                        Try
                            IO.File.Delete(file_path)
                        Catch ex As Exception
                            write_error(ex)
                        End Try
                    End If
                End If
            Next
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub


    Private Sub DeleteWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DeleteWorker.RunWorkerCompleted

        ' With a selection only the selected rows leave the list, otherwise every row does. This
        ' mirrors the choice made in btnDelete_Click. A row whose file or folder is still on disk
        ' (locked, or skipped while its browser runs) stays listed.
        If lb.SelectedItems.Count > 0 Then
            For Each itm As ListViewItem In lb.SelectedItems
                If Not FileOrPathExists(itm.Text) Then itm.Remove()
            Next
        Else
            For Each itm As ListViewItem In get_listview_items(lb, False) 'delete everything
                If Not FileOrPathExists(itm.Text) Then itm.Remove()
            Next
        End If

        If lb.Items.Count = 0 Then
            display_tooltip_alert(routines_language.get_string("All files deleted successfully!"))
            btnDelete.Enabled = False
            show_search_bar(False)
        End If

        ' Controls are re-enabled with the "Delete Everything" caption first. When the list is
        ' empty, the button is disabled again and set back to "Delete Files".
        btnScan.Enabled = True
        btnDelete.Enabled = True
        swiSimpleMode.Enabled = True
        btnDelete.Text = routines_language.get_string("Delete Everything")
        If lb.Items.Count = 0 Then
            btnDelete.Enabled = False
            btnDelete.Text = routines_language.get_string("Delete Files")
        End If
        Cursor = Cursors.Default


        start_progress_marquee(False)
        lb.Enabled = True

    End Sub

    Private Sub lb_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lb.ColumnClick
        sort_listview(lb, e)
    End Sub

    ''' <summary>
    ''' With rows selected only they are deleted, without a selection everything is.
    ''' </summary>
    Private Sub lb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb.SelectedIndexChanged
        ' The caption follows the selection, and btnDelete_Click reads it to choose between the
        ' selected rows and the whole list.
        If lb.SelectedItems.Count > 0 Then
            btnDelete.Text = routines_language.get_string("Delete Files")
        Else
            btnDelete.Text = routines_language.get_string("Delete Everything")
        End If
    End Sub

    Private Sub mnuJunk_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuJunk.Opening

        ' The context menu works only for exactly one selected row and only while no scan runs.
        ' Otherwise it is disabled and made fully transparent.
        If lb.SelectedItems.Count = 1 And AnalysisWorker.IsBusy = False Then
            mnuJunk.Enabled = True
            mnuJunk.Opacity = 100
        Else
            mnuJunk.Enabled = False
            mnuJunk.Opacity = 0
        End If

    End Sub

    ''' <summary>
    ''' Switching to folder mode unchecks and disables the three browser options, shows boxFolders,
    ''' and moves both result labels 17 pixels down (265 to 282, 278 to 295). The form grows by the
    ''' same 17 pixels to make room.
    ''' </summary>
    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        If btnFolder.Checked = False Then
            btnDrive.Checked = False
            btnFolder.Checked = True
            boxFolders.Visible = True
            boxCookies.Enabled = False
            boxCache.Enabled = False
            boxHistory.Enabled = False
            boxCookies.Checked = False
            boxCache.Checked = False
            boxHistory.Checked = False
            lblScanResults.Location = New Point(2, 282)
            lblResults.Location = New Point(2, 295)
            Me.Height = Me.Height + 17
        End If
    End Sub


    ''' <summary>
    ''' Back to drive mode: the reverse of btnFolder_Click.
    ''' </summary>
    Private Sub btnDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrive.Click
        If btnDrive.Checked = False Then
            btnFolder.Checked = False
            btnDrive.Checked = True
            boxFolders.Visible = False
            boxCookies.Enabled = True
            boxCache.Enabled = True
            boxHistory.Enabled = True
            ' Returning to drive mode checks all three browser options again, whatever they held
            ' before folder mode.
            boxCookies.Checked = True
            boxCache.Checked = True
            boxHistory.Checked = True
            lblScanResults.Location = New Point(2, 265)
            lblResults.Location = New Point(2, 278)
            Me.Height = Me.Height - 17
        End If
    End Sub

    ''' <summary>
    ''' Opens a web address through the shell's default handler.
    ''' </summary>
    Private Sub btnLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("https://callemex.com?ref=systemninja")
    End Sub


    Private Sub IgnoreSpecificProgramsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IgnoreSpecificProgramsToolStripMenuItem.Click

        Try
            For Each list_item As ListViewItem In lb.Items
                ' The ignore list receives the row's category from column 2, not its path. The
                ' success message appears only when the loop ended without an exception.
                Dim file_type As String = list_item.SubItems(2).Text
                If list_item.Selected = True Then
                    lbIgnore.Items.Add(file_type)
                    list_item.Remove()
                End If
            Next
        Catch ex As Exception
            write_error(ex)
            Exit Sub
        End Try

        tooltip_translated.Show(routines_language.get_string("The selected file type was successfully added to the ignore list. It will not be detected in future scans."), ProgressBar, 2000)

    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        ' Going through the button reuses its caption logic and confirmation dialog.
        btnDelete.PerformClick()
    End Sub

    Private Sub mnuIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIgnore.Click
        For Each list_item As ListViewItem In get_listview_items(lb, True)
            ' Unlike the category-based ignore, this passes the full path from column 0 to
            ' exclusion_set for each selected row.
            exclusion_set(list_item.SubItems(0).Text)
            list_item.Remove()
        Next
        tooltip_translated.Show(routines_language.get_string("The selected file was successfully added to the ignore list. It will not be detected in future scans."), ProgressBar, 2000)
    End Sub

    Private Sub OpenContainingFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenContainingFolderToolStripMenuItem.Click
        Try
            For Each list_item As ListViewItem In lb.SelectedItems
                ' Starting a folder path opens it in the shell, with one window per selected row.
                ' The first failure stops the loop and shows the message.
                Process.Start(Path.GetDirectoryName(list_item.SubItems(0).Text))
            Next
        Catch ex As Exception
            write_error(ex)
            display_tooltip_alert(routines_language.get_string("The file or folder specified may no longer exist."))
        End Try
    End Sub

    Private Sub mnuSaveJunkList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveJunkList.Click
        save_log(lb)
    End Sub

    ''' <summary>
    ''' Values above 100 are clamped. The first real value takes the bar out of marquee mode. For
    ''' example, 42 with total_found_files at 1500 shows "42% (Files Scanned: 1500)" in English.
    ''' </summary>
    Public Sub setProgress(ByVal percentage As Integer)
        Try
            ProgressBar.Visible = True

            If percentage > 100 Then percentage = 100

            If ProgressBar.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee Then start_progress_marquee(False)

            ProgressBar.Value = percentage

            If total_found_files = 0 Then
                ProgressBar.Text = percentage.ToString() + "%"
            Else
                ' In simple mode the cleaner tab's caption is "Optimize", set by
                ' switch_to_simple_mode. There the text changes only at 100, and shows
                ' previous_file_count instead of the running total.
                If tabCleaner.Text <> routines_language.get_string("Optimize") Then
                    ProgressBar.Text = percentage.ToString + "% (" + string_files_scanned + " " & total_found_files & ")"
                Else
                    If percentage = 100 Then ProgressBar.Text = "100% (" + string_files_scanned + " " + previous_file_count.ToString + ")"
                End If
            End If
        Catch ex As Exception
            write_error(ex)
        End Try

    End Sub

    Private Sub Scanner_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnScan.KeyDown, lb.KeyDown, btnDelete.KeyDown, txtSearch.KeyDown

        ' Ctrl+F toggles the search bar, but only when the list has rows. The modifiers must equal
        ' Control exactly, so Ctrl+Shift+F does nothing. Closing the bar moves focus back to the
        ' scan button.
        If e.KeyCode = Keys.F And e.Modifiers = Keys.Control Then
            If lb.Items.Count > 0 Then
                If txtSearch.Visible = True Then
                    show_search_bar(False)
                    btnScan.Select()
                Else
                    show_search_bar(True)
                End If
            End If
        End If

    End Sub

    Private Sub lvTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvTools.Click
        Try
            For Each listitm As System.Windows.Forms.ListViewItem In lvTools.Items
                If listitm.Selected Then
                    ' A plugin file matches when its full path contains the item's text with the
                    ' spaces removed. For example, an item "My Tool" matches a path containing
                    ' "MyTool".
                    For Each item In My.Computer.FileSystem.GetFiles(ApplicationDirectory & "\plugins\", FileIO.SearchOption.SearchAllSubDirectories)
                        If item.EndsWith(".ninjaplugin.dll") AndAlso item.Contains(listitm.SubItems(0).Text.Replace(" ", "")) Then
                            ' The plugin form is hosted in lvTools itself and covers the list.
                            ' Because load_module refuses a control that already holds one child,
                            ' only the first match is loaded.
                            load_module(lvTools, item)
                            picClosePlugin.Visible = True
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The tab change is undone while a scan runs or a deletion is in progress. The deletion is
    ''' detected through btnDelete's caption.
    ''' </summary>
    Private Sub PrimaryTabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles PrimaryTabControl.SelectedTabChanged


        Dim show_simple_ninja As Boolean = True

        If AnalysisWorker.IsBusy Then
            PrimaryTabControl.SelectedTab = tabCleaner
            Exit Sub
        End If
        If btnDelete.Text = routines_language.get_string("Deleting...") Then
            PrimaryTabControl.SelectedTab = tabCleaner
            Exit Sub
        End If
        ' While either ignore or inclusion list hosts a child control, the selection is forced
        ' back to the options tab.
        If lbIgnore.Controls.Count > 0 Then
            'muy bien they tampered with the interface. back to the ignore list
            PrimaryTabControl.SelectedTab = tabOptions
            Exit Sub
        End If
        If lbInclude.Controls.Count > 0 Then
            PrimaryTabControl.SelectedTab = tabOptions
            Exit Sub
        End If

        If tabCleaner.IsSelected Then
            ' The simple-mode switch is offered on the cleaner tab only when its module file
            ' exists. The other tabs show the support button in its place.
            If System.IO.File.Exists(ApplicationDirectory + "\modules\SimpleNinja.dll") = True And show_simple_ninja = True Then
                swiSimpleMode.Visible = True
                btnGetPro.Visible = False
            End If
        Else
            swiSimpleMode.Visible = False
            btnGetPro.Text = routines_language.get_string("Support")
            btnGetPro.Symbol = ChrW(&HF086)
            btnGetPro.Visible = True
        End If

        ' Each module loads the first time its tab is selected. After that, load_module's
        ' child-count check keeps the panel from loading it again.
        If tabAnalysis.IsSelected Then
            load_module(pnlAnalysis, ApplicationDirectory + "\modules\SystemAnalysis.dll")
        ElseIf tabSystemTools.IsSelected Then
            load_module(pnlStartup, ApplicationDirectory + "\modules\StartupManager.dll")
        ElseIf tabOptions.IsSelected Then
            ' The credits text has the product name replaced by AppName before it is shown.
            CreditsBrowser.DocumentText = My.Resources.credits.Replace("System Ninja", AppName)
        End If

        ' An empty drive-mode box defaults to the drive selector option, so a scan never meets an
        ' unmatched mode through this path.
        If cboDriveMode.Text = Nothing Then
            cboDriveMode.Text = routines_language.get_string("Show the Drive Selector dialog")
        End If

    End Sub


    Private Sub ToolsTabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles ToolsTabControl.SelectedTabChanged


        If tabProcess.IsSelected Then
            load_module(pnlProcess, ApplicationDirectory + "\modules\ProcessManager.dll")
        ElseIf tabUninstaller.IsSelected Then
            load_module(pnlUninstaller, ApplicationDirectory + "\modules\SoftwareUninstaller.dll")
        ElseIf tabDuplicate.IsSelected Then
            load_module(pnlDuplicate, ApplicationDirectory + "\modules\DuplicateFinder.dll")
        ElseIf tabTools.IsSelected Then
            ' The plugin list is rebuilt from disk each time the tools tab is selected.
            load_plugins()
        End If

    End Sub

    ''' <summary>
    ''' Lists every ".ninjaplugin.dll" under the plugins folder, searching subfolders too. The item
    ''' text comes from the plugin's folder name, and lvTools_Click later uses it to find the file
    ''' again. An exception stops the listing and leaves the no-plugin labels unchanged.
    ''' </summary>
    Private Sub load_plugins()

        lvTools.Items.Clear()

        Try
            If IO.Directory.Exists(ApplicationDirectory & "\plugins\") Then
                For Each infile As String In IO.Directory.GetFiles(ApplicationDirectory & "\plugins\", "*.*", System.IO.SearchOption.AllDirectories)
                    If infile.EndsWith(".ninjaplugin.dll") Then
                        ' The assembly is loaded only to read its name, which becomes the item
                        ' text for root-level plugins and the image key.
                        Dim plugin_assembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(infile)
                        Dim current_folder As String = System.IO.Path.GetDirectoryName(infile)
                        current_folder.Trim("\")
                        ' Keeps the last folder segment. For example, "...\plugins\My Tool"
                        ' becomes "My Tool".
                        current_folder = current_folder.Remove(0, current_folder.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
                        Dim plugin_full_name As String = plugin_assembly.ToString()

                        If current_folder = "plugins" Then
                            'this is located in the root of the plugins folder, take the name from the assembly
                            current_folder = plugin_full_name.Substring(0, plugin_full_name.IndexOf(","))
                        End If

                        ' A plugin without a matching .png beside it is not listed at all. The
                        ' full assembly name serves as both the image key and the item's image,
                        ' which is read into memory once, so the file is not kept open.
                        If System.IO.File.Exists(infile.Replace(".dll", ".png")) Then
                            If Not ExecutableImages.Images.ContainsKey(plugin_full_name) Then
                                Dim plugin_icon As Bitmap = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(infile.Replace(".dll", ".png"))))
                                ExecutableImages.Images.Add(plugin_full_name, plugin_icon)
                            End If
                            lvTools.Items.Add(current_folder, plugin_full_name)
                        End If
                    End If
                Next
            End If

            If lvTools.Items.Count = 0 Then
                lblNoPlugin.Visible = True
                lblNoPluginsLink.Visible = True
            Else
                lblNoPlugin.Visible = False
                lblNoPluginsLink.Visible = False
            End If
        Catch ex As Exception
            write_error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the form type named "X.X" for an assembly whose simple name is "X" and docks it
    ''' borderless into destination_control. A missing file, or a control that already has exactly
    ''' one child, makes it return without loading.
    ''' </summary>
    Sub load_module(ByVal destination_control As System.Windows.Forms.Control, ByVal assembly_path As String)

        If System.IO.File.Exists(assembly_path) = False Then Exit Sub
        If destination_control.Controls.Count = 1 Then Exit Sub

        Dim assem As System.Reflection.Assembly
        assem = System.Reflection.Assembly.LoadFrom(assembly_path)
        Dim frm_name As String = assem.GetName.Name
        Dim assembly_form As System.Windows.Forms.Form = assem.CreateInstance(frm_name & "." & frm_name)

        Try
            ' When no "X.X" type exists, CreateInstance gives Nothing and these assignments throw.
            ' The Catch then tries "X.Form1", and Finally sets up whichever instance is current.
            assembly_form.TopLevel = False
            assembly_form.Dock = DockStyle.Fill
        Catch ex As Exception
            'the plugin's class is not named the same as the assembly. try to load well-known "form1"
            assembly_form = assem.CreateInstance(frm_name & ".Form1")
        Finally
            assembly_form.TopLevel = False
            assembly_form.Dock = DockStyle.Fill
            assembly_form.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            destination_control.Controls.Add(assembly_form)
            assembly_form.Show()
        End Try

    End Sub

    Private Sub OptionsTabsControl_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles OptionsTabsControl.SelectedTabChanged

        ' Opening settings shows the current language in the box and disables saving until
        ' cboLanguage_SelectedIndexChanged sees a different choice.
        If tabSettings.IsSelected Then
            btnSaveLang.Enabled = False
            cboLanguage.Text = routines_language.get_string(routines_language.language)
        End If

        ' Same rule as on the primary tabs: while either list hosts a child control, the matching
        ' options tab is forced back.
        If lbIgnore.Controls.Count > 0 Then
            'muy bien they tampered with the interface. back to the ignore list
            OptionsTabsControl.SelectedTab = tabIgnore
            Exit Sub
        End If

        If lbInclude.Controls.Count > 0 Then
            OptionsTabsControl.SelectedTab = tabInclusions
            Exit Sub
        End If
    End Sub

    Private Sub swiSimpleMode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles swiSimpleMode.ValueChanged
        switch_to_simple_mode(swiSimpleMode.Value)
    End Sub

    ''' <summary>
    ''' Turning simple mode on hides the scanner panels and loads the simple-mode module into
    ''' pnlScanBackground. Turning it off shows the panels again, sets show_browser_close_dialog and
    ''' comprehensive_scan back to True, and hides the hosted forms instead of removing them.
    ''' </summary>
    Private Sub switch_to_simple_mode(ByVal switch_value As Boolean)
        If switch_value = True Then
            tabCleaner.Text = routines_language.get_string("Optimize")
            pnlScanInner.Visible = False
            pnlSettings.Visible = False
            load_module(pnlScanBackground, ApplicationDirectory & "\modules\SimpleNinja.dll")
        Else
            tabCleaner.Text = routines_language.get_string("Junk Scanner")
            pnlScanInner.Visible = True
            pnlSettings.Visible = True
            show_browser_close_dialog = True
            comprehensive_scan = True

            Try
                For Each ctl As System.Windows.Forms.Control In pnlScanBackground.Controls
                    If TypeOf ctl Is System.Windows.Forms.Form Then
                        ctl.Visible = False
                    End If
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes each plugin form hosted in lvTools and removes them from the list control. Then the
    ''' close icon is hidden and scrolling and the progress bar are reset, even when closing failed.
    ''' </summary>
    Private Sub picClosePlugin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClosePlugin.Click
        Try
            For Each plugin_form As System.Windows.Forms.Form In lvTools.Controls
                plugin_form.Close()
            Next
            lvTools.Controls.Clear()
        Catch ex As Exception
            write_error(ex)
        End Try
        picClosePlugin.Visible = False
        lvTools.Scrollable = True
        start_progress_marquee(False)
    End Sub

    Private Sub picClosePlugin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClosePlugin.MouseMove
        picClosePlugin.Image = My.Resources.closehover
    End Sub

    Private Sub picClosePlugin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClosePlugin.MouseLeave
        picClosePlugin.Image = My.Resources.closeicon
    End Sub

    Private Sub lblNoPluginsLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNoPluginsLink.LinkClicked
        Try
            Process.Start("https://callemex.com/software/system-ninja/plugins/")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnkUpdateCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdateCheck.LinkClicked
        ' The updater starts only when its executable exists. The link is disabled in both cases,
        ' so it can be clicked once per run of the form.
        If System.IO.File.Exists(ApplicationDirectory & "\CleanSync.exe") Then Process.Start(ApplicationDirectory & "\CleanSync.exe", "/MANUALUPDATE")
        lnkUpdateCheck.Enabled = False
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        lbIgnore.Items.Clear()
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Only the first selected entry is removed.
        If lbIgnore.SelectedItems.Count <> 0 Then
            lbIgnore.Items.Remove(lbIgnore.SelectedItem)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "All Files| *.*"

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A failure while adding the chosen file is ignored, and the dialog simply closes.
            On Error Resume Next
            lbIgnore.Items.Add(ofd.FileName)
        End If
    End Sub

    Private Sub boxDebug_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxDebug.CheckedChanged
        If boxDebug.Checked = True Then
            debug_mode = True
        Else
            debug_mode = False
        End If
    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click

        Dim fdb As New System.Windows.Forms.FolderBrowserDialog
        If fdb.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbIgnore.Items.Add(fdb.SelectedPath)
        End If

    End Sub

    Private Sub btnSaveLang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveLang.Click
        Dim old_language As String = routines_language.language
        ' English is never written to routines_language.language. Switching back to English
        ' therefore leaves the in-memory language unchanged and falls through to the restart path,
        ' where the saved setting applies.
        If cboLanguage.Text <> "English" Then routines_language.language = cboLanguage.Text
        ' Kept for the next start, English included.
        My.Settings.language = cboLanguage.Text
        My.Settings.Save()
        ' Leaving English translates the open UI in place; for example, English to another
        ' language calls translate_strings. Any change from another language needs a restart.
        If old_language <> cboLanguage.Text Then
            If old_language = "English" Then
                Call routines_language.translate_strings()
            Else
                MessageBoxEx.Show(routines_language.get_string("Your changes will take effect when", " " & AppName & " ") & routines_language.get_string("is restarted."))
                Call reboot_app()
            End If
        End If
    End Sub

    Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged
        ' Saving is enabled only while the chosen text differs from the current language.
        If cboLanguage.Text <> routines_language.language Then
            btnSaveLang.Enabled = True
        Else
            btnSaveLang.Enabled = False
        End If
    End Sub


    Private Sub btnProgramIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgramIgnore.Click
        ' The wait cursor stays on while the modal ignore-scripts dialog is open, and the default
        ' cursor returns once the dialog closes.
        Cursor = Cursors.WaitCursor
        frmIgnoreScripts.ShowDialog()
        Cursor = Cursors.Default
    End Sub

End Class
