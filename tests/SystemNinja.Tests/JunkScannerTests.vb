Imports System.Drawing
Imports System.IO
Imports Xunit

Public Class JunkScannerTests

    ''' <summary>
    ''' Keys each result row by its last path part and maps it to the type column (SubItems(2)).
    ''' Trimming the trailing backslash lets a folder row such as "…\empty\" give "empty".
    ''' ToDictionary throws on a repeated name, so each scan read this way must list distinct file
    ''' names.
    ''' </summary>
    Friend Shared Function Listed(ByVal window As System_Ninja.UI) As Dictionary(Of String, String)
        Return window.lb.Items.Cast(Of ListViewItem)().ToDictionary(Function(item) Path.GetFileName(item.Text.TrimEnd("\"c)), Function(item) item.SubItems(2).Text)
    End Function

    ''' <summary>
    ''' With folders and folder-config files ticked, the scan must list exactly these eight entries.
    ''' That count includes the two folders, matching the "8 Files Found" header. It also checks
    ''' x.dmp's size column and that nothing reached the error log.
    ''' </summary>
    <Fact>
    Public Sub ScanFolderListsExactlyTheJunkWithSizesTypesAndHeader()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Dim folder As String = JunkFolder()
                 window.btnFolder.PerformClick()
                 window.boxFolders.Checked = True
                 window.boxFolderConfig.Checked = True
                 ChooseFolder(folder)
                 window.btnScan.PerformClick()
                 WaitFor(Function() window.btnScan.Text = "Scan For Junk")
                 Dim found As Dictionary(Of String, String) = Listed(window)
                 Assert.Equal(New Dictionary(Of String, String) From {{"a.tmp", "Temporary File"}, {"Thumbs.db", "Thumbnail Cache"}, {"Desktop.ini", "Folder Config File"}, {".DS_Store", "Mac File Cache"}, {"x.dmp", "Memory Dump"}, {"file_id.diz", "Torrent Tag"}, {"empty", "Empty Folder"}, {"__MACOSX", "Mac Archive Metadata"}}, found)
                 Assert.Equal("2.00", window.lb.Items.Cast(Of ListViewItem)().First(Function(item) item.Text.EndsWith("x.dmp")).SubItems(1).Text)
                 Assert.Equal("8 Files Found (0MiB)", window.lb.Columns(0).Text)
                 Assert.Equal("", ErrorLog())
             End Sub)
    End Sub

    ''' <summary>
    ''' Scans the folder in folder mode, as the Scan Folder item and the folder browser do.
    ''' </summary>
    Friend Shared Sub ScanFolder(ByVal window As System_Ninja.UI, ByVal folder As String)
        ' The click happens only when the button is unchecked, so a second call on the same window
        ' keeps folder mode on.
        If Not window.btnFolder.Checked Then window.btnFolder.PerformClick()
        ChooseFolder(folder)
        window.btnScan.PerformClick()
        WaitFor(Function() window.btnScan.Text = "Scan For Junk" And Not window.AnalysisWorker.IsBusy)
    End Sub

    ''' <summary>
    ''' Every checkbox in pnlSettings is cleared, so no junk category is active and the scan must
    ''' list no rows and log no error.
    ''' </summary>
    <Fact>
    Public Sub ScanFolderWithNoBoxTickedListsNothing()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 window.btnFolder.PerformClick()
                 For Each box As CheckBox In window.pnlSettings.Controls.OfType(Of CheckBox)()
                     box.Checked = False
                 Next
                 ScanFolder(window, JunkFolder())
                 Assert.Equal(0, window.lb.Items.Count)
                 Assert.Equal("", ErrorLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub DriveModeListsOperaJunkRuleEntriesAndScriptLinesOfAMountedDrive()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Dim drive As String = NewFolder()
                 Dim cache As String = Path.Combine(drive, "Users/bob/AppData/Local/Opera/Opera/cache/f1")
                 Directory.CreateDirectory(cache)
                 File.WriteAllText(Path.Combine(cache, "page.cache"), "x")
                 Directory.CreateDirectory(Path.Combine(drive, "logs"))
                 File.WriteAllText(Path.Combine(drive, "logs/app.log"), "x")
                 File.WriteAllText(Path.Combine(drive, "logs/keep.txt"), "x")
                 File.WriteAllText(Path.Combine(drive, "logs/old.bak"), "x")
                 For Each name As String In {"p1/cache/one.log", "p2/cache/two.log", "chrome/c.cache"}
                     Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(drive, name)))
                     File.WriteAllText(Path.Combine(drive, name), "x")
                 Next
                 File.WriteAllLines(System_Ninja.routines_UI_extensions.ApplicationDirectory & "/scripts/winapp2.rules", {"[Test App *]", "Detect=" & drive, "FileKey1=" & drive & "/logs|*.log", "", "[Missing App *]", "Detect=" & drive & "/nothing", "FileKey1=" & drive & "/logs|*.txt", "",
                                   "[Profiles *]", "Detect=" & drive, "FileKey1=" & drive & "/*/cache|*.log", "", "[Chrome Cache *]", "Detect=" & drive, "FileKey1=" & drive & "/chrome|*.cache", ""})
                 File.WriteAllLines(System_Ninja.routines_UI_extensions.ScriptsDir & "/backup.ninjascript", {"#ScriptName:Backups", "FileKey1=" & drive & "/logs|*.bak"})
                 window.lbInclude.Items.Add("[MOUNT]" & drive)
                 window.cboDriveMode.Text = "Only scan the system drive"
                 window.btnScan.PerformClick()
                 WaitFor(Function() window.btnScan.Text = "Scan For Junk" And Not window.AnalysisWorker.IsBusy)
                 Assert.Equal(New Dictionary(Of String, String) From {{"page.cache", "Opera Cache"}, {"app.log", "Test App "}, {"one.log", "Profiles "}, {"two.log", "Profiles "}, {"c.cache", "Chrome Cache "}, {"old.bak", "Backups"}}, Listed(window))

                 ' The files of a running browser are kept, and so are their rows.
                 Dim chrome As String = Path.Combine(NewFolder(), "chrome")
                 ' A copy of sleep named "chrome" runs while everything is deleted. Only c.cache,
                 ' typed "Chrome Cache ", must survive with its row, while two.log goes.
                 File.Copy("/bin/sleep", chrome)
                 Using browser As Process = Process.Start(New ProcessStartInfo(chrome, "600") With {.UseShellExecute = False})
                     WhenDialogOpens(Sub(dialog) DirectCast(dialog, System_Ninja.frmDeletionWarning).btnRemove.PerformClick())
                     Delete(window)
                     browser.Kill()
                 End Using
                 Assert.Equal(New Dictionary(Of String, String) From {{"c.cache", "Chrome Cache "}}, Listed(window))
                 Assert.False(File.Exists(Path.Combine(drive, "p2/cache/two.log")))
             End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsTheScanAndTheButtonReadsScanForJunkAgain()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Dim folder As String = NewFolder()
                 ' Three hundred folders, each holding an a.tmp, make the scan long enough that
                 ' the second click lands while it still runs.
                 For number As Integer = 1 To 300
                     Directory.CreateDirectory(folder & "/" & number)
                     File.WriteAllText(folder & "/" & number & "/a.tmp", "x")
                 Next
                 window.btnFolder.PerformClick()
                 ChooseFolder(folder)
                 window.btnScan.PerformClick()
                 Assert.Equal("Cancel", window.btnScan.Text)
                 window.btnScan.PerformClick()
                 ' The button must read "Scan For Junk" right after the cancel click, before the
                 ' worker has stopped. At most ten rows may have been listed by then.
                 Assert.Equal("Scan For Junk", window.btnScan.Text)
                 WaitFor(Function() Not window.AnalysisWorker.IsBusy)
                 Assert.False(window.AnalysisWorker.IsBusy)
                 Assert.InRange(window.lb.Items.Count, 0, 10)
             End Sub)
    End Sub

    ''' <summary>
    ''' Takes the first row whose path, with any trailing backslash trimmed, ends with the name.
    ''' First throws when no row matches.
    ''' </summary>
    Private Shared Function Row(ByVal window As System_Ninja.UI, ByVal name As String) As ListViewItem
        Return window.lb.Items.Cast(Of ListViewItem)().First(Function(item) item.Text.TrimEnd("\"c).EndsWith(name))
    End Function

    ''' <summary>
    ''' Clicks Delete, then waits until the list is enabled again and the delete worker is idle, so
    ''' the asserts read the final list.
    ''' </summary>
    Friend Shared Sub Delete(ByVal window As System_Ninja.UI)
        window.btnDelete.PerformClick()
        WaitFor(Function() window.lb.Enabled And Not window.DeleteWorker.IsBusy)
    End Sub

    <Fact>
    Public Sub DeleteFilesRemovesTheSelectionAndDeleteEverythingTheRestOnlyAfterTheWarning()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 ' A Continue here must not carry over to the warning closed without a button below.
                 ScanFolder(window, JunkFolder())
                 ' Remove is pressed on the warning that Delete Everything raises, so the whole
                 ' first scan is wiped and the list empties.
                 WhenDialogOpens(Sub(dialog) DirectCast(dialog, System_Ninja.frmDeletionWarning).btnRemove.PerformClick())
                 Delete(window)
                 Assert.Equal(0, window.lb.Items.Count)
                 Dim folder As String = JunkFolder()
                 ScanFolder(window, folder)
                 Row(window, "a.tmp").Selected = True
                 ' A selected row turns the button into "Delete Files". Once that file is gone,
                 ' with five rows left and none selected, it reads "Delete Everything" again.
                 Assert.Equal("Delete Files", window.btnDelete.Text)
                 Delete(window)
                 Assert.False(File.Exists(folder & "/a.tmp"))
                 Assert.Equal(5, window.lb.Items.Count)
                 Assert.Equal("Delete Everything", window.btnDelete.Text)

                 ' Closing the warning by its frame and pressing Cancel must each delete nothing,
                 ' so x.dmp and all five rows remain.
                 For Each answer As Action(Of Form) In {Sub(dialog) dialog.Close(), Sub(dialog) DirectCast(dialog, System_Ninja.frmDeletionWarning).boxCancel.PerformClick()}
                     WhenDialogOpens(answer)
                     Delete(window)
                     Assert.True(File.Exists(folder & "/x.dmp"))
                 Next
                 Assert.Equal(5, window.lb.Items.Count)

                 ' No dialog answer is queued here, so deleting a selected row must not wait for
                 ' the warning.
                 Row(window, "x.dmp").Selected = True
                 Delete(window)
                 Assert.False(File.Exists(folder & "/x.dmp"))

                 WhenDialogOpens(Sub(dialog) DirectCast(dialog, System_Ninja.frmDeletionWarning).btnRemove.PerformClick())
                 Delete(window)
                 ' Pressing Remove leaves show_delete_file_confirmation True, so later deletions
                 ' still warn. notes.txt survives because it was never listed.
                 Assert.True(System_Ninja.routines_UI_extensions.show_delete_file_confirmation)
                 Assert.Equal(0, window.lb.Items.Count)
                 Assert.False(File.Exists(folder & "/Thumbs.db"))
                 Assert.False(Directory.Exists(folder & "/__MACOSX"))
                 Assert.True(File.Exists(folder & "/notes.txt"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ResultsMenuDeletesIgnoresSavesSearchesAndSorts()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Dim folder As String = JunkFolder()
                 ' The 1048576 bytes (upper bound 1048575) make big.dmp the largest row, which the
                 ' size sort below must put last.
                 File.WriteAllBytes(folder & "/big.dmp", New Byte(1048575) {})
                 ScanFolder(window, folder)
                 Row(window, "a.tmp").Selected = True
                 window.mnuDelete.PerformClick()
                 WaitFor(Function() window.lb.Enabled And Not window.DeleteWorker.IsBusy)
                 Assert.False(File.Exists(folder & "/a.tmp"))

                 Row(window, "Thumbs.db").Selected = True
                 ' Ignoring from the menu adds the file's full path. Ignoring by program adds the
                 ' row's type, "Torrent Tag", as the lbIgnore assert shows.
                 window.mnuIgnore.PerformClick()
                 Row(window, "file_id.diz").Selected = True
                 window.IgnoreSpecificProgramsToolStripMenuItem.PerformClick()
                 Assert.Equal({folder & "/Thumbs.db", "Torrent Tag"}, window.lbIgnore.Items.Cast(Of String)())

                 Dim list As String = folder & "/list.log"
                 ' The saved list writes each row as its path, two spaces and its size in braces,
                 ' for example "…/x.dmp  {2.00}".
                 Answering(list, AddressOf window.mnuSaveJunkList.PerformClick)
                 Assert.Contains(folder & "/x.dmp  {2.00}", File.ReadAllLines(list))

                 ' Ctrl+F, passed to the list's OnKeyDown, must show the search box. Typing a name
                 ' then tints matching rows LightGoldenrodYellow and leaves the others White.
                 Raise(window.lb, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
                 Assert.True(window.txtSearch.Visible)
                 window.txtSearch.Text = "x.dmp"
                 Assert.Equal(Color.LightGoldenrodYellow, Row(window, "x.dmp").BackColor)
                 Assert.Equal(Color.White, Row(window, ".DS_Store").BackColor)

                 ' Clicking column 1 sorts by size, so big.dmp, the largest file, ends up as the
                 ' last row.
                 Raise(window.lb, "OnColumnClick", New ColumnClickEventArgs(1))
                 Assert.EndsWith("big.dmp", window.lb.Items(window.lb.Items.Count - 1).Text)

                 ' The rescan drops a.tmp (deleted), Thumbs.db (path ignored) and file_id.diz
                 ' (type ignored), and list.log is not junk. Ordinal order puts "." (0x2E) before
                 ' "_" (0x5F), then "b" and "x".
                 ScanFolder(window, folder)
                 Assert.Equal({".DS_Store", "__MACOSX", "big.dmp", "x.dmp"}, Listed(window).Keys.OrderBy(Function(name) name, StringComparer.Ordinal))
             End Sub)
    End Sub

End Class
