' Lists and removes programs set to run when Windows starts. startup_items_scan fills the
' three-column lbStartup list (item, type, file) from the old and new scheduled task folders, the
' per-user and all-users Startup folders, and the Run and RunOnce keys of both registry hives and
' their WOW6432Node views. Each row's Tag holds a translated description from recog.GetDetails.
' The class-level str array and itm are a row buffer shared by every source and by add_item.
' Removal and details work back from a row's translated type text, so the type strings passed to
' translate_string when rows are built must match those tested in strtRemove_Click.
Imports System.IO
Imports Microsoft.Win32
Imports System_Ninja.UI

Public Class Form1

    ''' <summary>
    ''' Row buffer shared by all sources: slot 0 is the item name, 1 the translated source type, 2 a
    ''' file path or a placeholder. Each row fills all three slots before itm is built, so no value
    ''' carries over from the previous row.
    ''' </summary>
    Dim str(2) As String
    Dim itm As ListViewItem
    Dim recog As New System.Ninja.Utilities.Startup
    Dim util As New System.Ninja.Utilities.UtilFunctions

    ''' <summary>
    ''' Columns are rebuilt after a clear, so a second load does not add them twice, and they are
    ''' translated before the first scan fills them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbStartup.Columns.Clear()
        Me.lbStartup.Columns.Add(translate_string("Item"), 145, HorizontalAlignment.Left)
        Me.lbStartup.Columns.Add(translate_string("Type"), 100, HorizontalAlignment.Left)
        Me.lbStartup.Columns.Add(translate_string("File"), 240, HorizontalAlignment.Left)
        startup_items_scan()
    End Sub

    ''' <summary>
    ''' Sources are read in a fixed order: task folders, Startup folders, then registry keys. Only
    ''' the registry rows pass through add_item's name check, so a Run value that shares its name
    ''' with a row added earlier is not shown.
    ''' </summary>
    Sub startup_items_scan()
        Me.Cursor = Cursors.WaitCursor
        'Begin calibration
        lbStartup.Items.Clear()
        Dim regkey As RegistryKey
        'Begin old task items
        If Directory.Exists("C:\Windows\Tasks") Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles("C:\Windows\Tasks", FileIO.SearchOption.SearchTopLevelOnly)
                If System.IO.Path.GetExtension(foundFile) = ".job" Then
                    ' Removing the first 17 characters strips the folder prefix
                    ' "C:\Windows\Tasks\" (17 characters), leaving only the file name, e.g.
                    ' "C:\Windows\Tasks\Foo.job" becomes "Foo.job". That name is what
                    ' strtRemove_Click later joins back onto the folder.
                    str(0) = foundFile.Remove(0, 17)
                    str(1) = translate_string("Scheduled Task")
                    str(2) = translate_string("Data not available")
                    itm = New ListViewItem(str)
                    itm.Tag = translate_string(recog.GetDetails(foundFile))
                    lbStartup.Items.Add(itm)
                End If
            Next
        End If
        'Begin new task items
        If Directory.Exists("C:\Windows\System32\Tasks") Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles("C:\Windows\System32\Tasks", FileIO.SearchOption.SearchTopLevelOnly)
                ' New-style task files have no extension. A file is skipped when recog returns
                ' exactly the fixed string tested on the next line, so only entries it can
                ' describe are listed.
                If System.IO.Path.GetExtension(foundFile) = "" Then
                    If Not recog.GetDetails(foundFile) = "未知的项目。" Then
                        ' "C:\Windows\System32\Tasks\" is 26 characters, so the same trim as above
                        ' leaves the bare task name. Only top-level files are read, so tasks in
                        ' subfolders never appear.
                        str(0) = foundFile.Remove(0, 26)
                        str(1) = translate_string("Scheduled Task")
                        str(2) = translate_string("Data not available")
                        itm = New ListViewItem(str)
                        itm.Tag = translate_string(recog.GetDetails(foundFile))
                        lbStartup.Items.Add(itm)
                    End If
                End If
            Next
        End If
        'Begin User Startup items
        Dim startupfolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Windows\Start Menu\Programs\Startup"
        ' The per-user Startup folder path comes from the roaming application data folder.
        ' desktop.ini is skipped because it is folder metadata rather than an entry that runs.
        If Directory.Exists(startupfolder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(startupfolder, FileIO.SearchOption.SearchTopLevelOnly)
                If Not foundFile.EndsWith("desktop.ini") Then
                    Dim name As String = Path.GetFileName(foundFile)
                    str(0) = name
                    str(1) = translate_string("User Startup")
                    ' Shortcuts get the placeholder text, while any other file shows its full path
                    ' in the File column.
                    If foundFile.EndsWith(".lnk") Then
                        str(2) = translate_string("Data not available")
                    Else
                        str(2) = foundFile
                    End If
                    itm = New ListViewItem(str)
                    ' Unlike the task sources, the Startup rows pass only the file name, not the
                    ' full path, to GetDetails.
                    itm.Tag = translate_string(recog.GetDetails(name))
                    lbStartup.Items.Add(itm)
                End If
            Next
        End If
        'Begin Common Startup items
        startupfolder = "C:\ProgramData\Microsoft\Windows\Start Menu\Programs\Startup"
        If Directory.Exists(startupfolder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(startupfolder, FileIO.SearchOption.SearchTopLevelOnly)
                If Not foundFile.EndsWith("desktop.ini") Then
                    Dim name As String = Path.GetFileName(foundFile)
                    str(0) = name
                    str(1) = translate_string("Common Startup")
                    str(2) = translate_string("Data not available")
                    itm = New ListViewItem(str)
                    itm.Tag = translate_string(recog.GetDetails(name))
                    lbStartup.Items.Add(itm)
                End If
            Next
        End If
        'Begin HKLM Rundata
        On Error Resume Next
        ' The On Error Resume Next just above stays in force for the rest of the method. An error
        ' in any statement, such as a key that is absent so that regkey is Nothing, is passed
        ' over, and the scan goes on to the next statement. Each value's data has surrounding
        ' double quotes trimmed, e.g. "C:\a.exe" in quotes becomes C:\a.exe.
        regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKLM:Run", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin Wow64 HKLM Rundata
        regkey = Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run")
        ' WOW6432Node values get the same "HKLM:Run" label as the native key. Because HKLM is read
        ' first, a same-named HKCU value later is dropped by add_item.
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKLM:Run", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin HKCU Rundata
        On Error Resume Next
        ' The HKCU keys are opened with write access even though the scan only reads names and
        ' values from them.
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKCU:Run", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin Wow64 HKCU Rundata
        On Error Resume Next
        regkey = Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run", True)
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKCU:Run", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin HKLM RunOnce
        On Error Resume Next
        regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce")
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKLM:RunOnce", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin Wow64 HKLM RunOnce
        On Error Resume Next
        regkey = Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce")
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKLM:RunOnce", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin HKCU RunOnce
        On Error Resume Next
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True)
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKCU:RunOnce", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next
        'Begin Wow64 HKCU RunOnce
        On Error Resume Next
        regkey = Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce", True)
        For i = 0 To UBound(regkey.GetValueNames())
            add_item(regkey.GetValueNames()(i), "HKCU:RunOnce", regkey.GetValue(regkey.GetValueNames()(i)).ToString.Trim(""""c))
        Next

        'End calibration
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds one registry row unless a row with the same name already exists, so the first source to
    ''' list a name wins. The type is stored translated, which is why the remove handler compares
    ''' against translate_string of the same raw labels.
    ''' </summary>
    Private Sub add_item(ByVal itemName As String, ByVal RunType As String, ByVal itemData As String)
        If item_already_exists(itemName) Then
            Exit Sub
        Else
            str(0) = itemName
            str(1) = translate_string(RunType)
            str(2) = itemData
            itm = New ListViewItem(str)
            itm.Tag = translate_string(recog.GetDetails(itemName))
            lbStartup.Items.Add(itm)
        End If
    End Sub

    ''' <summary>
    ''' Linear search on column 0 only, with a case-sensitive exact match. Two different items with
    ''' the same name in different sources therefore collapse to one row.
    ''' </summary>
    Private Function item_already_exists(ByVal item As String) As Boolean
        For Each row As ListViewItem In lbStartup.Items
            If row.SubItems(0).Text = item Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Acts on the first selected row whose type matches a known label and then leaves, except in
    ''' the scheduled task branch. Deletions run under On Error Resume Next, so a missing key, a
    ''' missing value or denied access is passed over, and the row is still removed from the list.
    ''' </summary>
    Private Sub strtRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strtRemove.Click
        Dim selItem As ListViewItem
        Dim selItem_Name As String
        Dim run_type As String
        For Each selItem In lbStartup.Items
            run_type = selItem.SubItems(1).Text
            selItem_Name = selItem.SubItems(0).Text
            If selItem.Selected() Then
                If run_type = translate_string("HKLM:Run") Or run_type = translate_string("HKCU:Run") Then
                    On Error Resume Next
                    ' The value is deleted from all four Run keys whatever hive the row was listed
                    ' under. add_item shows a name only once, so a name present under several keys
                    ' is cleared from each.
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(selItem_Name)
                    selItem.Remove()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                ElseIf run_type = translate_string("HKLM:RunOnce") Or run_type = translate_string("HKCU:RunOnce") Then
                    On Error Resume Next
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(selItem_Name)
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(selItem_Name)
                    selItem.Remove()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                ElseIf run_type.StartsWith(translate_string("User Startup")) Or run_type.StartsWith(translate_string("Common Startup")) Then
                    On Error Resume Next
                    If run_type.StartsWith(translate_string("Common Startup")) Then
                        My.Computer.FileSystem.DeleteFile("C:\ProgramData\Microsoft\Windows\Start Menu\Programs\Startup\" + selItem_Name)
                    Else
                        My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Windows\Start Menu\Programs\Startup\" + selItem_Name)
                    End If
                    selItem.Remove()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                ElseIf run_type.StartsWith(translate_string("Scheduled Task")) Then
                    On Error Resume Next
                    My.Computer.FileSystem.DeleteFile("C:\Windows\Tasks\" + selItem_Name)
                    My.Computer.FileSystem.DeleteFile("C:\Windows\System32\Tasks\" + selItem_Name)
                    selItem.Remove()

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs a full rescan. The cursor reset repeats what the scan already does at its end.
    ''' </summary>
    Private Sub btnStartupRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartupRefresh.Click
        startup_items_scan()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RemoveItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemToolStripMenuItem.Click
        ' The menu action reuses the button's handler, so both go through the same removal logic.
        strtRemove.PerformClick()
    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshListToolStripMenuItem.Click
        startup_items_scan()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuStartup_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuStartup.Opening
        ' The context menu is usable only when exactly one row is selected. Otherwise it is
        ' disabled and made fully transparent, so no action can start without a single target.
        If lbStartup.SelectedItems.Count = 1 Then
            Me.mnuStartup.Enabled = True
            Me.mnuStartup.Opacity = 100
        Else
            Me.mnuStartup.Enabled = False
            Me.mnuStartup.Opacity = 0
        End If

    End Sub

    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click
        save_listview_to_log(lbStartup)
    End Sub

    ''' <summary>
    ''' Sends each selected row's name with its type, its file path, its Tag description and its
    ''' name again to frmStartup.populate.
    ''' </summary>
    Private Sub ShowDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDetailsToolStripMenuItem.Click
        Dim lvw As ListViewItem
        For Each lvw In lbStartup.Items
            Try
                If lvw.Selected Then
                    Dim iName As String = lvw.SubItems(0).Text & "  (" & lvw.SubItems(1).Text & ")"
                    Dim iPath As String = lvw.SubItems(2).Text
                    ' A row whose Tag was never set makes ToString throw NullReferenceException,
                    ' which the Catch handles.
                    Dim iDesc As String = lvw.Tag.ToString
                    Dim iRegKey As String = lvw.SubItems(0).Text
                    frmStartup.populate(iName, iPath, iDesc, iRegKey)
                End If
            Catch ex As NullReferenceException
                ' A row whose data cannot be read is reported and then removed from the list, so
                ' it cannot be selected again in this session.
                MessageBox.Show(translate_string("System Ninja could not access data associated with this startup item."), translate_string("Null Reference Error Encountered"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                lvw.Remove()
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The handler is empty; the context menu checks the selection itself each time it opens.
    ''' </summary>
    Private Sub lbStartup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbStartup.SelectedIndexChanged

    End Sub
End Class
