' Collects cleanup candidates for the form. Each routine finds files or folders on disk and passes
' each one to AddJunk with a localized category label from routines_language, and each category is
' gated by one of the form's check boxes, so unchecked categories are never looked at.
' GetOperaJunk repeats its lookups on every mounted drive through DirectoryMounter, while
' GetInternetExplorerJunk reads only the current user's special folders. ScanFiles walks a folder
' tree recursively, matching folder names, file names and extensions, adding to the shared
' total_found_files counter and passing the running total to the progress bar through BeginInvoke.
' UI_Thread_Scripts_Exec adds entries from a rules file, the include list box and an optional
' include script, and errors throughout go to write_error so the rest of the scan goes on.
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32
Imports DevComponents.DotNetBar

Partial Public Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm


    ''' <summary>
    ''' Checks three profile layouts on every mounted drive. A single outer Try covers everything,
    ''' so one exception on any drive or root ends the method for all remaining drives.
    ''' </summary>
    Private Sub GetOperaJunk()
        Try
            'get all mounted drives
            Dim drives = cross_thread_data.GetMountedSystemDrives
            For Each drive In drives
                ' Each drive gets its own mounter, and a drive whose mounter reports it did not
                ' initialize is skipped without raising an error.
                Dim mounter = New DirectoryMounter(drive)
                'opera browser
                If mounter.InitializedCorrectly Then
                    ' BuildPath can yield several roots for one pattern, so each expanded location
                    ' is handled in turn by the same checks.
                    For Each root As String In mounter.BuildPath("\%LocalAppData%\Opera\Opera")
                        If boxHistory.Checked Then
                            ' GetFiles without a search option lists only files directly in root,
                            ' and a root that does not exist makes it throw, which the outer Catch
                            ' handles. Each file is matched by full path, case-sensitively,
                            ' against paths built as root plus a fixed name, so a file is listed
                            ' only when its path has exactly that form.
                            For Each file_entry In My.Computer.FileSystem.GetFiles(root)
                                If file_entry = root & "\download.dat" Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                ElseIf file_entry = root & "\vlink4.dat" Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                ElseIf file_entry = root & "\global_history.dat" Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                ElseIf file_entry = root & "\typed_history.xml" Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                ElseIf file_entry = root & "\sessions\autosave.win" Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                ElseIf file_entry.Contains(root & "\vps\") Then
                                    AddJunk(file_entry, routines_language.get_string("Opera History", ""), False)
                                End If
                            Next
                        End If

                        ' The cache folder is searched including all its subdirectories, unlike
                        ' the history check above. Its existence is tested first, so a missing
                        ' cache folder is skipped quietly rather than throwing.
                        If boxCache.Checked Then
                            If Directory.Exists(root & "\cache\") And boxCache.Checked Then
                                For Each file_entry In My.Computer.FileSystem.GetFiles(root & "\cache\", FileIO.SearchOption.SearchAllSubDirectories)
                                    AddJunk(file_entry, routines_language.get_string("Opera Cache", ""), False)
                                Next
                            End If
                        End If


                    Next

                    ' Directory.GetFiles is called without a search option, so only files at the
                    ' top of this cache folder are listed and anything in its subfolders is left
                    ' alone.
                    For Each root As String In mounter.BuildPath("\%LocalAppData%\Opera Software\Opera Stable\Cache")
                        If boxCache.Checked Then
                            For Each file_entry In Directory.GetFiles(root)
                                AddJunk(file_entry, routines_language.get_string("Opera Cache", ""), False)
                            Next
                        End If
                    Next

                    ' In this layout each file is listed only when File.Exists finds it, so a
                    ' missing name costs nothing and throws nothing. Journal and session database
                    ' files are reported under the cache label.
                    For Each root As String In mounter.BuildPath("\%AppData%\Opera Software\Opera Stable")
                        If boxCache.Checked Then
                            If File.Exists(root & "\Favicons-journal") Then
                                AddJunk(root & "\Favicons-journal", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\Origin Bound Certs-journal") Then
                                AddJunk(root & "\Origin Bound Certs-journal", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\session.db-journal") Then
                                AddJunk(root & "\session.db-journal", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\thumbnails.db-journal") Then
                                AddJunk(root & "\thumbnails.db-journal", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\Web Data-journal") Then
                                AddJunk(root & "\Web Data-journal", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\session.db") Then
                                AddJunk(root & "\session.db", routines_language.get_string("Opera Cache", ""), False)
                            End If
                            If File.Exists(root & "\session.dbak") Then
                                AddJunk(root & "\session.dbak", routines_language.get_string("Opera Cache", ""), False)
                            End If
                        End If

                        ' The cookie journal is a single file, while every file at the top level
                        ' of the Local Storage folder is listed. The "*" pattern matches any name,
                        ' but nested folders are not searched.
                        If boxCookies.Checked Then
                            If File.Exists(root & "\Cookies-journal") Then
                                AddJunk(root & "\Cookies-journal", routines_language.get_string("Opera Cookies", ""), False)
                            End If
                            If Directory.Exists(root & "\Local Storage") Then
                                For Each item In Directory.GetFiles(root & "\Local Storage", "*")
                                    AddJunk(item, routines_language.get_string("Opera Local Storage", ""), False)
                                Next
                            End If
                        End If

                        ' Only these fixed history file names are listed. Nothing else in the
                        ' profile folder is matched by a pattern.
                        If boxHistory.Checked Then
                            If File.Exists(root & "\Archived History-journal") Then
                                AddJunk(root & "\Archived History-journal", routines_language.get_string("Opera History", ""), False)
                            End If
                            If File.Exists(root & "\History-journal") Then
                                AddJunk(root & "\History-journal", routines_language.get_string("Opera History", ""), False)
                            End If
                            If File.Exists(root & "\Archived History") Then
                                AddJunk(root & "\Archived History", routines_language.get_string("Opera History", ""), False)
                            End If
                            If File.Exists(root & "\Visited Links") Then
                                AddJunk(root & "\Visited Links", routines_language.get_string("Opera History", ""), False)
                            End If
                            If File.Exists(root & "\History Provider Cache") Then
                                AddJunk(root & "\History Provider Cache", routines_language.get_string("Opera History", ""), False)
                            End If
                        End If

                    Next
                End If
            Next
        Catch ex As Exception
            ' The error is logged and the method returns, so any drives not yet visited are not
            ' scanned.
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works only from the current user's special folders. Cookies and history each sit in their
    ''' own Try, and the cache has two, so a failure in one group does not stop the others.
    ''' </summary>
    Private Sub GetInternetExplorerJunk()
        Try
            If boxCookies.Checked Then
                ' Only files directly in the cookies folder are listed. A missing folder throws
                ' into the Catch just below, which skips cookies but not the cache or history.
                For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
                    AddJunk(item, routines_language.get_string("Internet Cookie", ""), False)
                Next
            End If
        Catch ex As Exception
            write_error(ex)
        End Try
        If boxCache.Checked Then
            Try
                ' Every cache location here is checked with Directory.Exists before a recursive
                ' GetFiles, so an absent folder is skipped without an exception.
                If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))) Then
                    For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), FileIO.SearchOption.SearchAllSubDirectories)
                        AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                    Next
                End If
                ' The folder paths are built by appending fixed subpaths to the local application
                ' data folder, so they follow that folder wherever it is for this user.
                If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Temporary Internet Files\Content.IE5")) Then
                    For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Temporary Internet Files\Content.IE5", FileIO.SearchOption.SearchAllSubDirectories)
                        AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                    Next
                End If
                If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Feeds Cache")) Then
                    For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Feeds Cache", FileIO.SearchOption.SearchAllSubDirectories)
                        AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                    Next
                End If
                If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Temporary Internet Files")) Then
                    For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Temporary Internet Files", FileIO.SearchOption.SearchAllSubDirectories)
                        AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                    Next
                End If
            Catch ex As Exception
                write_error(ex)
            End Try
            ' This separate Try means that a failure in the cache locations above does not stop
            ' the INetCache folders from being checked.
            Try
                If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\IE")) Then
                    For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\IE", FileIO.SearchOption.SearchAllSubDirectories)
                        AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                        ' DoEvents processes pending window messages between items, so the window
                        ' keeps responding while a large cache is enumerated.
                        Application.DoEvents()
                    Next

                    ' The Low folder is only looked at when the IE folder above exists, because
                    ' this test is nested inside that one.
                    If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\")) Then
                        If (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\IE")) Then
                            For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\IE", FileIO.SearchOption.SearchAllSubDirectories)
                                AddJunk(item, routines_language.get_string("Internet Cache", ""), False)
                                Application.DoEvents()
                            Next
                        End If
                        ' Single files in the Low folder are listed only if File.Exists finds
                        ' them.
                        If (File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\SuggestedSites.dat")) Then
                            AddJunk(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\SuggestedSites.dat", routines_language.get_string("Internet Cache", ""), False)
                        End If
                        If (File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\SmartScreenCache.dat")) Then
                            AddJunk(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\INetCache\Low\SmartScreenCache.dat", routines_language.get_string("Internet Cache", ""), False)
                        End If
                    End If
                End If
            Catch ex As Exception
                write_error(ex)
            End Try
        End If
        Try
            If boxHistory.Checked Then
                ' Only the top level of the history folder is listed. A missing folder throws, and
                ' the Catch below logs it.
                For Each item In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.History))
                    AddJunk(item, routines_language.get_string("Internet History", ""), False)
                Next
            End If
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks depth-first. Each subfolder is tested against the folder rules and then recursed into,
    ''' and only after that are the files directly in rootFolder that match searchPattern tested. An
    ''' exception stops the rest of this folder only; the caller has its own Try and goes on with
    ''' the next sibling.
    ''' </summary>
    Private Sub ScanFiles(ByVal rootFolder As String, ByVal searchPattern As String)
        ' One Try covers both loops, so an exception stops whatever is left of this folder's
        ' subfolders and files, and the caller's loop then moves on to the next sibling.
        Try
            'scan folders 
            For Each subdirectory As String In Directory.GetDirectories(rootFolder)
                '#################### mac junk ############################
                If boxMac.Checked Then
                    ' Folder rules match the folder's own name, case-sensitively. Folders are
                    ' added with a trailing backslash and True, while files throughout are added
                    ' with False.
                    If Path.GetFileName(subdirectory) = "__MACOSX" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Mac Archive Metadata", ""), True)
                    End If
                    If Path.GetFileName(subdirectory) = ".fseventsd" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Mac File System Events Daemon Cache", ""), True)
                    End If
                    If Path.GetFileName(subdirectory) = ".TemporaryItems" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Mac Temporary Storage", ""), True)
                    End If
                    If Path.GetFileName(subdirectory) = "._Temporary Items" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Mac Temporary Storage", ""), True)
                    End If
                    If Path.GetFileName(subdirectory) = ".Trashes" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Mac Recycle Bin", ""), True)
                    End If
                End If
                '##################### Misc ############################
                If boxMisc.Checked Then
                    ' Any one of these three exact names gets the same label and the same
                    ' folder-style entry.
                    If Path.GetFileName(subdirectory) = ".thumbnails" Or Path.GetFileName(subdirectory) = ".webviews" Or Path.GetFileName(subdirectory) = ".AppleDouble" Then
                        AddJunk(subdirectory + "\", routines_language.get_string("Temporary Image Folder", ""), True)
                    End If
                End If
                '#################### empty folders ############################
                If boxFolders.Checked Then
                    Try
                        ' A folder is flagged only when both counts are zero, and any exception
                        ' from counting is swallowed, so that folder is simply not flagged.
                        ' Because the test runs on the parent's view before recursing, a folder A
                        ' holding only an empty folder B gives FolderCount 1 for A, so only B is
                        ' reported, when the loop for A reaches it.
                        If FileCount(subdirectory, False) = 0 And FolderCount(subdirectory, False) = 0 Then
                            AddJunk(subdirectory + "\", routines_language.get_string("Empty Folder", ""), True)
                        End If
                    Catch
                    End Try
                End If
                '#################### folders with cache tags ############################
                If boxCache.Checked Then
                    ' A CACHEDIR.TAG marker makes every file below that folder, including the
                    ' marker itself, a cache entry. The folder is still recursed into afterwards
                    ' and its files are tested against the file rules below.
                    If File.Exists(subdirectory & "\CACHEDIR.TAG") Then
                        Try
                            For Each file_entry In My.Computer.FileSystem.GetFiles(subdirectory, FileIO.SearchOption.SearchAllSubDirectories)
                                AddJunk(file_entry, routines_language.get_string("Specified Cache File", ""), False)
                            Next
                        Catch ex As Exception
                            write_error(ex)
                        End Try
                    End If
                End If
                '######################## subfolders ################################
                ScanFiles(subdirectory, searchPattern)
                ' The check runs after each subtree returns. Exit Sub skips this folder's
                ' remaining subfolders, its files and the progress update, and every caller up the
                ' chain makes the same check after its recursive call, so a cancel unwinds all
                ' levels.
                If AnalysisWorker.CancellationPending Then
                    AnalysisWorker.Dispose()
                    Exit Sub
                End If
            Next
            '######################### loop through files ##############################
            For Each file As String In Directory.GetFiles(rootFolder, searchPattern)
                ' The counter is not local. It grows across all recursive calls and counts every
                ' file matching searchPattern, not only those that are flagged.
                total_found_files += 1
                '######################### temp files generically ##############################
                If boxTemp.Checked Then
                    ' GetExtension returns the extension with its leading dot, and the comparison
                    ' is case-sensitive, so "a.tmp" matches but "a.TMP" gives ".TMP" and does not.
                    If System.IO.Path.GetExtension(file) = ".tmp" Then
                        AddJunk(file, routines_language.get_string("Temporary File", ""), False)
                    End If
                End If
                '#################### torrent junk generally ############################
                If boxMisc.Checked Then
                    ' Each tag file is matched by its exact file name, case-sensitively, and each
                    ' name is checked independently of the others.
                    If (System.IO.Path.GetFileName(file) = "Torrent downloaded from Demonoid.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "crude.nfo") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "Torrent downloaded from Rarbg.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "www.torrentkit.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "tracked_by_h33t_com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "Torrent verified And recommended by vertor.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "file_id.diz") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "www.torrentkit.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "Torrent Downloaded From ExtraTorrent.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "http: //www.Torrentday.com.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "RARBG.txt") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                    If (System.IO.Path.GetFileName(file) = "RARBG_DO_NOT_MIRROR.exe") Then
                        AddJunk(file, routines_language.get_string("Torrent Tag", ""), False)
                    End If
                End If
                '#################### mac junk ############################
                If boxMac.Checked Then
                    ' GetExtension takes the text from the last dot onward, so a file named
                    ' ".DS_Store" gives ".DS_Store" and matches, as does "x.DS_Store".
                    If (System.IO.Path.GetExtension(file) = ".DS_Store") Then
                        AddJunk(file, routines_language.get_string("Mac File Cache", ""), False)
                    End If
                    ' Only a file named exactly "._.TemporaryItems", not one that merely ends
                    ' with that text.
                    If Path.GetFileName(file) = "._.TemporaryItems" Then
                        AddJunk(file, routines_language.get_string("Mac Temporary File", ""), False)
                    End If
                    If (System.IO.Path.GetExtension(file) = ".icns") Then
                        AddJunk(file, routines_language.get_string("Incompatible Icon", ""), False)
                    End If
                    ' The name must begin with "._" and the full path must end in lower-case
                    ' ".mp4" or ".avi". For example, "._clip.mp4" matches and "._clip.MP4" does
                    ' not.
                    If System.IO.Path.GetFileName(file).StartsWith("._") And (file.EndsWith(".mp4") Or file.EndsWith(".avi")) Then
                        AddJunk(file, routines_language.get_string("Mac Temporary File", ""), False)
                    End If
                End If
                '#################### thumbs.db ############################
                If boxThumbs.Checked Then
                    ' The match is exact and case-sensitive, so "thumbs.db" is not flagged.
                    If System.IO.Path.GetFileName(file) = "Thumbs.db" Then
                        AddJunk(file, routines_language.get_string("Thumbnail Cache", ""), False)
                    End If
                End If
                '#################### folder config ############################
                If boxFolderConfig.Checked Then
                    ' Only "Desktop.ini" with this exact casing is flagged. A file named
                    ' "desktop.ini" is not.
                    If System.IO.Path.GetFileName(file) = "Desktop.ini" Then
                        AddJunk(file, routines_language.get_string("Folder Config File", ""), False)
                    End If
                End If
                '#################### memory dumps ############################
                If boxDumps.Checked Then
                    ' Memory dumps are found by their extension only, again case-sensitively.
                    If (System.IO.Path.GetExtension(file) = ".dmp") Then
                        AddJunk(file, routines_language.get_string("Memory Dump", ""), False)
                    End If
                End If
            Next
        Catch ex As Exception
            ' A caught error ends the scan of this folder only, and the progress update below
            ' still runs.
            write_error(ex)
        End Try

        ' Runs once for each folder visited, including after a caught error, and passes the
        ' running total. BeginInvoke queues AddAll on the thread that owns ProgressBar and does
        ' not wait for it.
        ProgressBar.BeginInvoke(New AddFile(AddressOf AddAll), total_found_files)

    End Sub

    ''' <summary>
    ''' Gathers include entries from the list box and, when boxLogs is checked, from a script file,
    ''' then turns each entry into junk items. Rule parsing comes first and is skipped when
    ''' btnFolder is checked.
    ''' </summary>
    Private Sub UI_Thread_Scripts_Exec()
        '###################################### run winapp to include the junk ############################
        If btnFolder.Checked = False Then
            parse_winapp(ApplicationDirectory + "\scripts\winapp2.rules")
        End If
        '#################### collect the user's included entries ############################
        Dim include_scripts As New List(Of String)
        ' List box items are copied into a separate string list so that entries from the script
        ' file can be appended and all entries handled in one loop.
        If lbInclude.Items.Count > 0 Then
            For Each include In lbInclude.Items
                include_scripts.Add(include)
            Next
        End If

        '#################### include junk ############################
        If boxLogs.Checked Then
            Try
                ' A missing script file is skipped without an error. If a read fails partway
                ' through, the lines already added stay in the list and the error is logged.
                If File.Exists(ApplicationDirectory + "\scripts\" + "appincludes.ninjascript") Then
                    Dim appincludes As StreamReader = New StreamReader(ApplicationDirectory + "\scripts\" + "appincludes.ninjascript")
                    Do While appincludes.Peek() > -1
                        ' The <username> placeholder in each line is replaced with the current
                        ' user's name, so one script can name per-user paths.
                        include_scripts.Add(appincludes.ReadLine().Replace("<username>", Environment.UserName))
                    Loop
                    appincludes.Close()
                End If
            Catch ex As Exception
                write_error(ex)
            End Try
        End If


        '#################### parse included entries ############################
        For Each scan_line In include_scripts
            ' The prefix includes its trailing space. For example, "[FILE] C:\x.log" gives
            ' "C:\x.log", which is listed only if that file exists. Lines with neither prefix are
            ' ignored.
            If scan_line.StartsWith("[FILE] ") Then
                If File.Exists(scan_line.Replace("[FILE] ", "")) Then
                    AddJunk(scan_line.Replace("[FILE] ", ""), routines_language.get_string("Included File", ""), False)
                End If
            End If
            ' A "[DIR] " entry containing "|" is rewritten into the key form that parse_filekey
            ' receives. For example, "[DIR] C:\Logs|*.log" becomes "FileKey1=C:\Logs|*.log".
            If scan_line.StartsWith("[DIR] ") Then
                If scan_line.Contains("|") Then
                    parse_filekey(scan_line.Replace("[DIR] ", "FileKey1="), routines_language.get_string("Included Directory", ""))
                Else
                    ' Without "|", the folder itself is added with a trailing backslash and True,
                    ' and there is no existence check.
                    AddJunk(scan_line.Replace("[DIR] ", "") & "\", routines_language.get_string("Included Folder", ""), True)
                End If
            End If
        Next


    End Sub

End Class
