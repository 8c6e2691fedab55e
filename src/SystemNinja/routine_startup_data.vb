' Collects the programs and tasks that start with Windows into one list of StartupItem, and maps
' known entry names or paths to description text. scan_startup_items empties a shared list and
' then fills it from the startup folders, the task folders and the Run/RunOnce registry keys, in
' that order. Every reader hands its entries to add_item, which drops any name already in the
' list, so the earliest source to report a name decides its run type and data. The readers catch
' their own exceptions and pass them to write_error, so a missing folder or key yields fewer items
' instead of a failed scan. GetDetails does not depend on the scan: it takes a string and returns
' a matching description, or get_string's result for "Unknown Item." when nothing matches.
Imports System.IO
Imports Microsoft.Win32
Module routine_startup_data
    ''' <summary>
    ''' Shared by every registry reader, and reassigned in each Try block to whichever key is being
    ''' read. A key that fails to open leaves Nothing here, and the next GetValueNames call throws
    ''' into that block's Catch.
    ''' </summary>
    Dim regKey As RegistryKey
    ''' <summary>
    ''' The one list instance that scan_startup_items returns on every call. A later scan clears and
    ''' refills the same object, so a result held by an earlier caller changes with it.
    ''' </summary>
    Dim startup_item_list As New List(Of StartupItem)

    ''' <summary>
    ''' Builds the full startup list from scratch. Each reader appends through add_item, so the
    ''' order of the four calls is also the order of precedence when the same name appears in
    ''' several places.
    ''' </summary>
    Public Function scan_startup_items() As List(Of StartupItem)
        ' Without this, entries from the previous scan would stay in the list, and add_item would
        ' then reject the fresh copies of those names as duplicates.
        startup_item_list.Clear()
        read_common_startups()
        read_scheduled_tasks()
        read_x64_registry_startups()
        ' The native keys are read last. A value name already found under WOW6432Node therefore
        ' keeps the run type from that earlier pass.
        read_x86_registry_startups()

        Return startup_item_list
    End Function

    ''' <summary>
    ''' Appends an entry unless one with the same ItemName already exists. The check is a linear
    ''' pass over the list, so the first entry added under a name wins and later ones are discarded
    ''' without notice.
    ''' </summary>
    Sub add_item(item_name As String, run_type As String, item_data As String)
        For Each item As StartupItem In startup_item_list
            ' Only the name is compared. Two different sources that share a name, for example a
            ' Run value and a startup-folder file both called "Steam", produce a single entry.
            If item.ItemName = item_name Then Exit Sub
        Next

        startup_item_list.Add(New StartupItem(item_name, run_type, item_data))
    End Sub

    ''' <summary>
    ''' Returns description text for a startup entry, looked up by the names the scan produces.
    ''' Checks run in a fixed order: exact full paths first, then prefix and suffix tests, then
    ''' exact short names, and finally the User_Feed_Synchronization prefix. The first match
    ''' returns, so an earlier rule shadows any later one that would also fit.
    ''' </summary>
    Public Function GetDetails(request As String) As String
        Select Case request
            ' These cases compare the whole string exactly. A name that is only a file name, such
            ' as "at1.job", does not match here and moves on to the later checks.
            Case "C:\Windows\System32\Tasks\Clean System Memory"
                Return "Allows CleanMem to periodically free memory. Essential for CleanMem to function."
            Case "C:\Windows\System32\Tasks\Scheduled Update for Ask Toolbar"
                Return "Allows the Ask toolbar to automatically update itself. Removal of toolbar is recommended."
            Case "C:\Windows\System32\Tasks\RMSmartUpdate"
                Return "Automatically checks for updates for Registry Mechanic."
            Case "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."
            Case "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."
            Case "C:\Windows\System32\Tasks\CCleanerSkipUAC"
                Return "Allows CCleaner to run without showing the UAC prompt. Can be safely removed."
            Case "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."
            Case "C:\Windows\Tasks\at1.job"
                Return "This file is often associated with a trojan and should be removed"
            Case "C:\Windows\Tasks\GlaryInitialize.job"
                Return "Used to automatically load Glary Utilities software. Removal recommended."
            Case "C:\Windows\Tasks\AppleSoftwareUpdate.job"
                Return "Used to automatically update Apple software. Can be safely removed."
            Case "C:\Windows\Tasks\at2.job"
                Return "This file is often associated with a trojan and should be removed"
            Case "C:\Windows\Tasks\Defraggler Volume C Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case "C:\Windows\Tasks\Defraggler Volume E Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case "C:\Windows\Tasks\Defraggler Volume F Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case "C:\Windows\Tasks\Defraggler Volume G Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case "C:\Windows\Tasks\Google Software Updater.job"
                Return "A component of the Google updater. Can be safely removed."
            Case "C:\Windows\Tasks\GoogleUpdateTaskMachineUA.job"
                Return "A component of the Google updater. Can be safely removed."
            Case "C:\Windows\Tasks\GoogleUpdateTaskMachineCore.job"
                Return "A component of the Google updater. Can be safely removed."
            Case "C:\Windows\Tasks\Google Software Updater.job"
                Return "A component of the Google updater. Can be safely removed."
            ' Matches the registry value name exactly. Because this Select runs before the one
            ' below, this text is the one returned for that name.
            Case "RESTART_STICKY_NOTES"
                Return "Open desktop sticky notes that were present on shutdown."
        End Select
        ' Prefix tests accept family names that carry suffixes.
        ' "C:\Windows\System32\Tasks\GoogleUpdateTaskMachineCore" misses every exact case above
        ' and is caught here.
        If request.StartsWith("C:\Windows\System32\Tasks\GoogleUpdate") Then Return "A component of the Google updater. Can be safely removed."
        If request.StartsWith("C:\Windows\System32\Tasks\AdobeAAM") Then Return "A component of the Adobe updater. Can be safely removed."
        ' Suffix tests fit the names read_common_startups stores, which are bare file names from
        ' Path.GetFileName. A startup shortcut stored as "Dropbox.lnk" matches this line.
        If request.EndsWith("Dropbox.lnk") Then Return "Begins service that syncs files in your Dropbox folder"
        If request.EndsWith("NETGEAR WNA3100 Smart Wizard.lnk") Then Return "Launches Netgear USB wireless adapter. If you use the adapter to connect to a network, do not remove."
        If request.EndsWith("EvernoteClipper.lnk") Then Return "Automatically starts Evernote software. Can be safely removed."
        If request.EndsWith("EvernoteTray.lnk") Then Return "Automatically starts Evernote software."
        If request.EndsWith("Box Sync.lnk") Then Return "Launches the Box sync application."
        If request.EndsWith("OpenVPN Connect.lnk") Then Return "Automatically starts the OpenVPN client software to connect to VPN servers."
        If request.StartsWith("C:\Windows\Tasks\AdobeAAM") Then Return "A component of the Adobe updater. Can be safely removed."
        If request.StartsWith("C:\Windows\Tasks\GoogleUpdateTaskUser") Then Return "Used to keep Google Chrome up to date."
        If request.StartsWith("C:\Windows\Tasks\OneDrive Standalone Update") Then Return "Keeps Microsoft OneDrive up to date. Can be removed if you do not use OneDrive."
        If request.StartsWith("C:\Windows\Tasks\MicrosoftEdgeUpdateTask") Then Return "Used to keep the Microsoft Edge web browser up to date."
        If request.StartsWith("C:\Windows\Tasks\NvDriverUpdateCheck") Then Return "Periodically checks for updated drivers for Nvidia graphics cards."
        If request.StartsWith("C:\Windows\Tasks\NVIDIA GeForce Experience SelfUpdate") Then Return "Checks for updated versions of the NVIDIA Experience software. Can be safely removed."
        If request.StartsWith("C:\Windows\Tasks\RockmeltUpdateTaskUser") Then Return "Used to keep Rockmelt up to date."
        ' The trailing space is part of the prefix. "Opera scheduled Autoupdate 1234" matches, but
        ' a name with no space after "Autoupdate" does not.
        If request.StartsWith("Opera scheduled Autoupdate ") Then Return "Periodally checks for updates to the Opera Web Browser. Can be safely removed."
        ' Matches the relative names read_scheduled_tasks builds for nested task files. A task at
        ' "C:\Windows\System32\Tasks\OfficeSoftwareProtectionPlatform\SvcRestartTask" is stored
        ' after its first 26 characters are removed, which leaves exactly this string.
        If request.StartsWith("OfficeSoftwareProtectionPlatform\SvcRestartTask") Then Return "Allows Microsoft to check for counterfeit Office software. Can be safely removed."
        If request.StartsWith("DropboxUpdateTask") Then Return "Checks for updates to the Dropbox client. Can be safely removed."
        If request.StartsWith("GoogleUpdateTask") Then Return "Checks for updates to Google Chrome. Can be safely removed."
        ' Exact matches on registry value names as read from Run and RunOnce, with no path
        ' attached.
        Select Case request
            Case "Trend Micro Client Framework" : Return "Used by Trend Micro Titanium Security 2010 and other Trend Micro anti-virus and firewall products at system start. Do not remove."
            Case "RESTART_STICKY_NOTES" : Return "Starts the Windows Sticky Notes service. Needed to restore previously saved notes."
            Case "Trend Micro Titanium" : Return "Used by Trend Micro Titanium Security 2010 and other Trend Micro anti-virus and firewall products at system start. Do not remove."
            Case "Adobe ARM" : Return "The update manager for Adobe products such as Reader and Flash. Can be safely removed."
            Case "alcmtr" : Return "A component of the Realtek audio drivers. Used by Realtek to gather data about customers. Can be safely removed."
            Case " RTHDVCPL" : Return "A component of the Realtek audio drivers. Used by Realtek to gather data about customers. Can be safely removed."
            Case "Google Quick Search Box" : Return "Adds a Google Search ""widget"" to the Windows task bar. Can be safely removed."
            Case "uTorrent" : Return "Popular Bittorrent Client, can be safely deleted to increase performance and reduce internet usage."
            Case "QuickTime Task" : Return "Launches Apple Quicktime on startup to check for updates and allow quick loading. Removal recommended."
            Case "SUPERAntiSpyware" : Return "Runs SuperAntiSpyware on startup. This key is optional and can be safely deleted."
            Case "BitTorrent" : Return "Popular Bittorrent Client, can be safely deleted to increase performance and reduce internet usage."
            Case "iexpl0re.exe" : Return "Associated with the RBOT-SD worm - Should be removed, computer should be scanned for viruses."
            Case "Services.dll" : Return "Possibly added by computer worm. Recommended you remove it - scan system."
            Case "ISUSPM" : Return "InstallShield Update Service Scheduler. Can be safely removed."
            Case "igfxtray" : Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case "igfxpers" : Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case "persistence" : Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case "ADGJdet" : Return "Auto-detection for headphones. Can be safely removed."
            Case "Adobe Gamma Loader" : Return "Used by designers to calibrate monitor colors across all software. Can be safely removed."
            Case "Adobe Reader Speed Launch" : Return "Allows faster launch of Adobe Reader. Can be safely removed."
            Case "Adobe SpeedLaunch" : Return "Allows faster launch of Adobe products. Can be safely removed."
            Case "Activation" : Return "Part of Microsoft Money. Can be safely removed."
            Case "Aim" : Return "Automatically runs AIM messenger on startup. Can be safely removed."
            Case "atiptaxx" : Return "Controller for inbuilt audio. Can be safely removed."
            Case "Cmaudio" : Return "Controller for inbuilt audio - not required and can be safely removed."
            Case "CTDVDDet" : Return "Auto-detect and play DVD with certain software - not required."
            Case "ctfmon.exe" : Return "Alternate language input driver for Office XP - Not required but cannot usually be removed."
            Case "CTHELPER" : Return "Plugin manager for creative drivers. Can be safely removed."
            Case "jusched-Java Quick Start" : Return "Autostarts certain Java components. Can be safely removed."
            Case "UfSeAgnt.exe" : Return "Component of Trend Micro Internet Security. Should NOT be deleted."
            Case "CTsysVol" : Return "Creative sound card volume controls. Can be safely removed."
            Case "CTsysVol" : Return "Creative sound card volume controls. Can be safely removed."
            Case "Malwarebytes' Anti-Malware" : Return "Sets Malwarebytes Anti-Malware real time protection module to start with Windows."
            Case "avast5" : Return "Launches avast5 antivirus to protect your computer. Do not remove if avast is installed."
            Case "SunJavaUpdateSched" : Return "Runs the Java Runtime Environment update checker when Windows starts. Can be safely removed."
            Case "Google Update" : Return "Runs at startup to update Google Software, such as Chrome."
            Case "IntelliPoint" : Return "Provides Microsoft Standard Mouse/Keyboard software to have additional features."
            Case "itype" : Return "Provides Microsoft Standard Mouse/Keyboard software to have additional features."
            Case "Flock Update" : Return "Automatically updates Flock web browser in the background."
            Case "iTunesHelper" : Return "Loads certain iTunes components into memory to decrease iTunes loading time. Can be safely removed."
            Case "SSDMonitor" : Return "Used by PCTools software such as Registry Mechanic or Spyware doctor to monitor your system."
            Case "InternodeUsage" : Return "Provides Internode customers with monthly internet usage information. Removal optional."
            Case "CCEnhancer" : Return "Downloads the latest CCleaner definitions on system start. Removal optional."
            Case "mspy2002" : Return "Microsoft's Input Message Editor for translating Japanese/Chinese text within Internet Explorer. Can be safely removed."
            Case "StartCCC" : Return "AMD Catalyst Control Center for managing graphics configuration. Can be safely removed."
            Case "Sidebar" : Return "Launches your sidebar applications/gadgets on the Windows desktop."
            Case "LchDrvKey" : Return "Provides support for additional keys and configuration options on Genius branded keyboards. May be required."
            Case "MSC" : Return "Launches Microsoft Security Essentials components. Do not remove."
            Case "KiesHelper" : Return "Associated with the firmware for Samsung devices. Can be safely removed."
            Case "KiesTrayAgent" : Return "Associated with the firmware for Samsung devices. Can be safely removed."
            Case "KiesPreload" : Return "Associated with the firmware for Samsung devices. Can be safely removed."
            Case "KiesAirMessage" : Return "Associated with the firmware for Samsung devices. Can be safely removed."
            Case "NUSB3MON" : Return "Related to USB 3.0 drivers provided by NEC Electronics. Can be safely removed."
            Case "msnmsgr" : Return "Launches Windows Live Messenger. Can be safely removed."
            Case "Everything" : Return "Starts ""Everything"" desktop file search engine. Can be safely removed."
            Case "MGSysCtrl" : Return "Starts MSI System Control Panel. Can be safely removed."
            Case "cFosSpeed" : Return "Associated with cFosSpeed Internet Accelerator. Can be safely removed."
            Case "Xvid" : Return "Automatic updater for the Xvid video codec. Can be safely removed."
            Case "NokiaOviSuite2" : Return "Associated with firmware for some Nokia phones. Can be safely removed."
            Case "PowerArchiver Tray" : Return "Launches PowerArchiver file compression software. Can be safely removed."
            Case "LightScribe Control Panel" : Return "Provides access to the LightScribe settings via the system tray. Can be safely removed."
            Case "KiesPDLR" : Return "Associated with the firmware for Samsung devices. Can be safely removed."
            Case "Remembr" : Return "Launches Remembr to preserve items added to the Windows clipboard. Removal optional."
            Case "BoxSync" : Return "Launches Box.com's file syncing client. Removal optional."
            Case "Steam" : Return "Launches Steam gaming client. Can be safely removed."
            Case "WindowsDefender" : Return "Starts Windows Defender protection. Should NOT be removed."
            Case "CCleanerSkipUAC" : Return "Allows CCleaner to circumvent User Account Control. Can be safely removed."
            Case "GoogleDriveSync" : Return "Starts the Google Drive file sync service."
            Case Else
                ' The prefix test sits inside Case Else so it runs only when none of the exact
                ' names above matched.
                If request.StartsWith("User_Feed_Synchronization") Then Return "Starts RSS feed sync in Internet Explorer. Can be safely removed."
                ' Reached only when every earlier test fails, so callers always get a string back
                ' and never Nothing from this path.
                Return get_string("Unknown Item.", "")
        End Select

    End Function

    ''' <summary>
    ''' The Run and RunOnce keys under WOW6432Node, where 32-bit programs write on 64-bit Windows.
    ''' Their values get the types of the keys they mirror.
    ''' </summary>
    Private Sub read_x64_registry_startups()
        ' The same two passes run for Run and then RunOnce, so for a given name the Run entry is
        ' added first.
        For Each key As String In {"Run", "RunOnce"}
            Try
                ' Machine-wide values get the "HKLM:" prefix on their run type, and the per-user
                ' values read below get "HKCU:".
                regKey = Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\" & key)

                ' For a key with no values, GetValueNames returns an empty array, UBound gives -1,
                ' and the loop body never runs.
                For i = 0 To UBound(regKey.GetValueNames)
                    ' Trim(Chr(34)) removes double quotes only at the two ends of the value.
                    ' """C:\a.exe""" becomes C:\a.exe, while a value that has arguments after its
                    ' closing quote keeps that inner quote.
                    add_item(regKey.GetValueNames(i), "HKLM:" & key, regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
                Next
                ' Close is reached only if the loop finishes. When an exception jumps to Catch,
                ' the key stays open until it is collected.
                regKey.Close()
            Catch ex As Exception
                write_error(ex)
            End Try

            Try
                ' The per-user key is opened with write access, unlike the machine key above.
                ' Opening it can fail where a read-only open would not, and that failure only logs
                ' and skips these values.
                regKey = Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\" & key, True)

                For i = 0 To UBound(regKey.GetValueNames)
                    add_item(regKey.GetValueNames(i), "HKCU:" & key, regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
                Next
                regKey.Close()
            Catch ex As Exception
                write_error(ex)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Reads the native Run and RunOnce keys in the order HKLM Run, HKLM RunOnce, HKCU RunOnce,
    ''' HKCU Run. That order decides which run type a duplicate name keeps. The run-type strings are
    ''' fixed literals such as "HKLM:Run".
    ''' </summary>
    Private Sub read_x86_registry_startups()
        Try
            ' Each key has its own Try. A missing key, which makes GetValueNames fail on Nothing,
            ' or a key that can't be opened, is logged and the remaining keys are still read. The
            ' machine keys are opened for reading only.
            regKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")

            ' GetValueNames is called once for the bound and again for each item. The names are
            ' read from the key on every pass.
            For i = 0 To UBound(regKey.GetValueNames)
                add_item(regKey.GetValueNames(i), "HKLM:Run", regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
            Next
            regKey.Close()
        Catch ex As Exception
            write_error(ex)
        End Try


        Try
            regKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce")

            ' Same pattern as the Run key above: an empty key adds nothing, and each value's data
            ' has its surrounding quotes trimmed.
            For i = 0 To UBound(regKey.GetValueNames)
                add_item(regKey.GetValueNames(i), "HKLM:RunOnce", regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
            Next
            regKey.Close()
        Catch ex As Exception
            write_error(ex)
        End Try

        Try
            ' HKCU RunOnce is read before HKCU Run, the reverse of the machine-key order above.
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True)

            For i = 0 To UBound(regKey.GetValueNames)
                add_item(regKey.GetValueNames(i), "HKCU:RunOnce", regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
            Next
            regKey.Close()
        Catch ex As Exception
            write_error(ex)
        End Try

        Try
            ' The per-user Run key, again opened writable. A name already added from any earlier
            ' source is skipped by add_item.
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

            For i = 0 To UBound(regKey.GetValueNames)
                add_item(regKey.GetValueNames(i), "HKCU:Run", regKey.GetValue(regKey.GetValueNames(i)).ToString.Trim(Chr(34)))
            Next
            regKey.Close()
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the task files in the two Windows task folders as "Scheduled Task" entries with no
    ''' data. Both folders share one Try, so an exception while reading the first folder means the
    ''' second is never read.
    ''' </summary>
    Private Sub read_scheduled_tasks()
        Try
            If Directory.Exists("C:\Windows\Tasks") Then
                ' Only the top level of the legacy folder is listed, so .job files in subfolders
                ' are not seen.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles("C:\Windows\Tasks", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly)

                    ' The comparison is exact, so a file ending ".JOB" in upper case is left out.
                    If System.IO.Path.GetExtension(foundFile) = ".job" Then
                        ' Removing 17 characters strips "C:\Windows\Tasks\", so
                        ' "C:\Windows\Tasks\at1.job" is stored as "at1.job". Run type and data
                        ' both come from get_string.
                        add_item(foundFile.Remove(0, 17), get_string("Scheduled Task", ""), get_string("Data not available", ""))
                    End If
                Next
            End If

            If Directory.Exists("C:\Windows\System32\Tasks") Then
                ' This search covers every subfolder, so nested tasks are included and their names
                ' keep the relative folder path.
                For Each foundFile As String In Directory.GetFiles("C:\Windows\System32\Tasks", "*", SearchOption.AllDirectories)

                    ' The test looks for the segment anywhere in the path.
                    ' "C:\Windows\System32\Tasks\Microsoft\Windows\Defrag\ScheduledDefrag" is
                    ' skipped, and so is a file in any deeper folder named Microsoft.
                    If Not foundFile.Contains("\Microsoft\") Then 'System tasks are boring so we hide them
                        ' Removing 26 characters strips "C:\Windows\System32\Tasks\", so
                        ' "C:\Windows\System32\Tasks\DropboxUpdateTaskMachineCore" is stored as
                        ' "DropboxUpdateTaskMachineCore".
                        add_item(foundFile.Remove(0, 26), get_string("Scheduled Task", ""), get_string("Data not available", ""))
                    End If
                Next
            End If
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the files in the current user's startup folder and the all-users startup folder as
    ''' entries with no data. This runs first in scan_startup_items, so these names take precedence
    ''' over matching task or registry names.
    ''' </summary>
    Private Sub read_common_startups()
        Try
            'Read and parse windows 7 startup (current user's dir)
            Dim user_start_dir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\Startup"

            ' The folder path is built from the roaming application-data folder, so it follows the
            ' current user.
            If Directory.Exists(user_start_dir) Then
                ' Only the top level is listed, so files in subfolders of Startup are not added.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(user_start_dir, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly)
                    ' Hides the folder's desktop.ini, the only file this reader filters out. Any
                    ' other file, not just .lnk shortcuts, becomes an entry.
                    If Not foundFile.EndsWith("desktop.ini") Then
                        ' Only the file name is kept, such as "Dropbox.lnk". That is the form the
                        ' EndsWith checks in GetDetails expect.
                        add_item(Path.GetFileName(foundFile), get_string("User Startup", ""), get_string("Data not available", ""))
                    End If
                Next
            End If

            ' A fixed path on drive C, unlike the user folder above. On a system whose data folder
            ' is elsewhere, Directory.Exists fails and this part adds nothing.
            Dim machine_start_dir As String = "C:\ProgramData\Microsoft\Windows\Start Menu\Programs\StartUp"
            If Directory.Exists(machine_start_dir) Then

                For Each foundFile As String In My.Computer.FileSystem.GetFiles(machine_start_dir, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly)
                    If Not foundFile.EndsWith("desktop.ini") Then
                        ' A file with the same name in both startup folders is added once, under
                        ' "User Startup", because the user folder is read first.
                        add_item(Path.GetFileName(foundFile), get_string("Common Startup", ""), get_string("Data not available", ""))
                    End If
                Next

            End If
        Catch ex As Exception
            ' One Catch covers both folders, so an exception in the user folder also skips the
            ' all-users folder.
            write_error(ex)
        End Try
    End Sub

End Module
