Imports System.IO
Imports DevComponents.DotNetBar
Imports System_Ninja.routines_UI_extensions
Imports System_Ninja.routine_startup_data
Imports System_Ninja.routines_language

''' <summary>
''' Static entry points that add-ons call to reach the main window, language routines, ignore list,
''' scan options, registry and startup handling. Most members read or change controls on UI, so they
''' are meant to run on the UI thread.
''' </summary>
Public Class API

    ''' <summary>
    ''' Starts or ends a progress marquee in the Progress Panel
    ''' </summary>
    ''' <param name="start">Set to True to start the progress marquee and false to end it</param>
    Public Shared Sub start_progress_marquee(ByVal start As Boolean)
        ' Marquee mode ignores Value. Switching back to Standard resets the bar to 0 so an earlier
        ' percentage does not reappear.
        If start = True Then
            UI.ProgressBar.ProgressType = eProgressItemType.Marquee
            UI.ProgressBar.MarqueeAnimationSpeed = 15
        Else
            UI.ProgressBar.ProgressType = eProgressItemType.Standard
            UI.ProgressBar.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the scrollbar on the left panel
    ''' </summary>
    ''' <param name="allow_scroll">Set to True to show the scrollbar and False to hide it</param>
    Public Shared Sub lock_panel_scrollbar(ByVal allow_scroll As Boolean)
        If allow_scroll = True Then
            UI.lvTools.Scrollable = True
        Else
            UI.lvTools.Scrollable = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the specified string to the clipboard
    ''' </summary>
    ''' <param name="data">The string to copy to the clipboard</param>
    ''' <param name="alert">(optional) The string to be shown when text is copied</param>
    Public Shared Sub copy_to_clipboard(ByVal data As String, Optional ByVal alert As String = "The selected text was added to the clipboard")
        ' Clipboard errors are swallowed. In that case no tooltip appears and the caller gets no
        ' indication.
        Try
            Clipboard.SetText(data)
            ' The alert text goes through translation, so a caller may pass the English text.
            display_tooltip_alert(routines_language.get_string(alert, ""))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows a quick floating tooltip with the specified message
    ''' </summary>
    ''' <param name="alert">The message to be shown in the tooltip</param>
    Public Shared Sub display_tooltip_alert(ByVal alert As String)
        ' The notification is shown non-modally. Activate then returns focus to the main window,
        ' while TopMost keeps the notification above it.
        With New frmNotification(alert)
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Show()
        End With
        UI.Activate()
    End Sub

    ''' <summary>
    ''' Allows user to sort the System Cleaning tool category by Name, Type, or Value
    ''' </summary>
    ''' <param name="lv">The listview to sort (only the system cleaning lv is acceptable)</param>
    ''' <param name="e">Select the column to be sorted</param>
    Public Shared Sub sort_plugin_listview(ByVal lv As ListView, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        sort_listview(lv, e)
    End Sub

    ''' <summary>
    ''' Save an array of listviewitems to a log file
    ''' </summary>
    ''' <param name="control">The listview to save</param>
    Public Shared Sub save_listview_to_log(ByVal control As ListView)
        save_log(control)
    End Sub

    ''' <summary>
    ''' Updates the progressbar of the progress panel
    ''' </summary>
    ''' <param name="percentage">
    ''' The percentage by which the progresssbar should be set to and used to update the ProgressBar.ToolTip message 
    ''' </param>
    Public Shared Sub ChangeProgress(ByVal percentage As Integer)
        UI.setProgress(percentage)
    End Sub

    ''' <summary>
    ''' Returns the appropriate background image for the current Windows Version
    ''' </summary>
    ''' <returns>The default background image for the current Windows version</returns>
    Public Shared Function get_custom_background_image() As Bitmap
        ' The built-in texture is used until a custom image has been set.
        If BackgroundImage Is Nothing Then
            Return My.Resources.bgtexture
        Else
            Return BackgroundImage
        End If
    End Function

    ''' <summary>
    ''' Returns the current custom coloring scheme
    ''' </summary>
    ''' <returns>An array of colors containing the custom scheme</returns>
    Public Shared Function get_custom_branding_colors() As Color()
        Return Simple_UI_Color
    End Function

    ''' <summary>
    ''' Selects the tab control used for startups
    ''' </summary>
    Public Shared Sub switch_to_startup_tab()
        UI.PrimaryTabControl.SelectedTab = UI.tabSystemTools
        UI.ToolsTabControl.SelectedTab = UI.tabStartup
    End Sub

    ''' <summary>
    ''' Translates a windows form to the currently set language
    ''' </summary>
    ''' <param name="frm">The winform to be translated</param>
    Public Shared Sub translate_form(ByVal frm As Form)
        routines_language.TranslateControl(frm)
    End Sub

    ''' <summary>
    ''' Translates a string to the currently selected language
    ''' </summary>
    ''' <param name="str">The string to translate</param>
    ''' <returns>The language-specific string</returns>
    Public Shared Function translate_string(ByVal str As String) As String
        Return get_string(str, "")
    End Function

    ''' <summary>
    ''' Gets the current UI language
    ''' </summary>
    ''' <returns>The string specifying the current language</returns>
    Public Shared Function get_active_language() As String
        Return language
    End Function

    ''' <summary>
    ''' Displays an error message and logs the error to the error log file
    ''' </summary>
    ''' <param name="ex">The error message to display</param>
    Public Shared Sub write_error(ex As System.Exception)
        routines_UI_extensions.write_error(ex)
    End Sub

    ''' <summary>
    ''' Returns the directory where the application is being run from
    ''' </summary>
    ''' <returns>The absolute path where the program is being run from</returns>
    Public Shared Function getWorkingDirectory() As String
        Return ApplicationDirectory
    End Function

    ''' <summary>
    ''' Returns all known settings for the calling assembly. The settings are deleted from reserverd storage once they are returned
    ''' </summary>
    ''' <returns>List of saved assembly dependent settings</returns>
    Public Shared Function getAssemblySettings() As List(Of String)
        'Grab any settings for the calling assembly
        Dim my_settings As New List(Of String)
        For Each setting In plugin_settings
            ' Each setting is stored as "[AssemblyName]value". For an assembly named Foo,
            ' "[Foo]a=1" comes back as "a=1". Replace removes every copy of the prefix, not only
            ' the leading one. The name is that of whichever assembly called this method directly.
            If setting.StartsWith("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]") Then
                my_settings.Add(setting.Replace("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]", ""))
            End If
        Next

        'Remove them from the master list
        For Each setting In my_settings
            If plugin_settings.Contains("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting) Then
                plugin_settings.Remove("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting)
            End If
        Next

        Return my_settings
    End Function

    ''' <summary>
    ''' Adds the given setting to reserved storage
    ''' </summary>
    ''' <param name="setting">The setting to be saved for the current assembly</param>
    Public Shared Sub addSetting(ByVal setting As String)
        ' The same prefixed text is never added twice, so removeSetting only needs to remove one
        ' entry.
        If Not plugin_settings.Contains("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting) Then
            plugin_settings.Add("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting)
        End If
    End Sub

    ''' <summary>
    ''' Removes the given setting from reserved storage
    ''' </summary>
    ''' <param name="setting">The setting to be removed for the current assembly</param>
    Public Shared Sub removeSetting(ByVal setting As String)
        If plugin_settings.Contains("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting) Then
            plugin_settings.Remove("[" & System.Reflection.Assembly.GetCallingAssembly().GetName().Name & "]" & setting)
        End If
    End Sub

    ''' <summary>
    ''' Adds a file/folder/registy location/process to the ignore list
    ''' </summary>
    ''' <param name="item">The item to ignore</param>
    Public Shared Sub exclusion_set(ByVal item As String)
        ' Only an exact, case-sensitive duplicate is skipped. Entries that overlap as substrings
        ' can both be added.
        If Not UI.lbIgnore.Items.Contains(item) Then
            UI.lbIgnore.Items.Add(item)
        End If
    End Sub

    ''' <summary>
    ''' Checks if the location is already in the ignore list
    ''' </summary>
    ''' <param name="item">The location to be checked</param>
    ''' <returns>True if the location is being ignored and false otherwise</returns>
    Public Shared Function exclusion_exists(ByVal item As String) As Boolean
        ' With an empty ignore list nothing can match, so the loop is skipped.
        If UI.lbIgnore.Items.Count = 0 Then Return False

        For Each exclusion As String In UI.lbIgnore.Items
            ' This is a substring test, not equality. An ignore entry "HKCU\Software\Foo" also
            ' matches "HKCU\Software\Foo\Bar". The test is case-sensitive.
            If item.Contains(exclusion) Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Select which items to scan or scan by default
    ''' </summary>
    ''' <param name="boxTemp">True to always scan temporary files and False otherwise</param>
    ''' <param name="boxTorrent">True to always scan Recycle Bin and False otherwise</param>
    ''' <param name="boxMac">True to always scan MacOs files and False otherwise</param>
    ''' <param name="boxThumbs">True to always scan Thumbnails and False otherwise</param>
    ''' <param name="boxGames">True to always scan Game-related Junk and False otherwise</param>
    ''' <param name="boxFolderConfig">True to always scan Folder config files(desktop.ini etc) and False otherwise</param>
    ''' <param name="boxCookies">True to always scan Cookies and False otherwise</param>
    ''' <param name="boxCache">True to always scan Browser cache files and False otherwise</param>
    ''' <param name="boxHistory">True to always scan Browser history files and False otherwise</param>
    ''' <param name="boxLogs">True to always scan old Log files and False otherwise</param>
    ''' <param name="boxDumps">True to always scan Dump files and False otherwise</param>
    ''' <param name="boxRecent">True to always scan Recently used files and False otherwise</param>
    ''' <param name="boxMisc">True to always scan Other unknown items and False otherwise</param>
    ''' <param name="boxRegistry">True to always scan Registry and False otherwise</param>
    Public Shared Sub set_scanning_settings(ByVal boxTemp As Boolean, ByVal boxTorrent As Boolean, ByVal boxMac As Boolean, ByVal boxThumbs As Boolean, ByVal boxGames As Boolean, ByVal boxFolderConfig As Boolean, ByVal boxCookies As Boolean, ByVal boxCache As Boolean, ByVal boxHistory As Boolean, ByVal boxLogs As Boolean, ByVal boxDumps As Boolean, ByVal boxRecent As Boolean, ByVal boxMisc As Boolean, ByVal boxRegistry As Boolean)
        ' The boxTorrent argument drives the Recycle Bin checkbox. The registry option is only a
        ' flag, since it has no checkbox here.
        If boxTemp = True Then
            UI.boxTemp.Checked = True
        Else
            UI.boxTemp.Checked = False
        End If

        If boxTorrent = True Then
            UI.boxRecycle.Checked = True
        Else
            UI.boxRecycle.Checked = False
        End If

        If boxMac = True Then
            UI.boxMac.Checked = True
        Else
            UI.boxMac.Checked = False
        End If

        If boxThumbs = True Then
            UI.boxThumbs.Checked = True
        Else
            UI.boxThumbs.Checked = False
        End If

        If boxGames = True Then
            UI.boxGames.Checked = True
        Else
            UI.boxGames.Checked = False
        End If

        If boxFolderConfig = True Then
            UI.boxFolderConfig.Checked = True
        Else
            UI.boxFolderConfig.Checked = False
        End If

        If boxCookies = True Then
            UI.boxCookies.Checked = True
        Else
            UI.boxCookies.Checked = False
        End If

        If boxCache = True Then
            UI.boxCache.Checked = True
        Else
            UI.boxCache.Checked = False
        End If

        If boxHistory = True Then
            UI.boxHistory.Checked = True
        Else
            UI.boxHistory.Checked = False
        End If

        If boxLogs = True Then
            UI.boxLogs.Checked = True
        Else
            UI.boxLogs.Checked = False
        End If

        If boxDumps = True Then
            UI.boxDumps.Checked = True
        Else
            UI.boxDumps.Checked = False
        End If

        If boxRecent = True Then
            UI.boxRecent.Checked = True
        Else
            UI.boxRecent.Checked = False
        End If

        If boxMisc = True Then
            UI.boxMisc.Checked = True
        Else
            UI.boxMisc.Checked = False
        End If

        If boxRegistry = True Then
            enable_registry_cleaning = True
        Else
            enable_registry_cleaning = False
        End If
    End Sub

    ''' <summary>
    ''' Returns if the specified setting is true or false
    ''' </summary>
    ''' <param name="boxName">Specifies which box from which to get the setting</param>
    Public Shared Function get_scanning_settings(ByVal boxName As String) As Boolean
        ' Names are matched exactly and case-sensitively. "boxTorrent" reads the Recycle Bin
        ' checkbox, and any unknown name returns False.
        If boxName = "boxTemp" Then
            If UI.boxTemp.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxTorrent" Then
            If UI.boxRecycle.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxMac" Then
            If UI.boxMac.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxThumbs" Then
            If UI.boxThumbs.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxGames" Then
            If UI.boxGames.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxFolderConfig" Then
            If UI.boxFolderConfig.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxCookies" Then
            If UI.boxCookies.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxCache" Then
            If UI.boxCache.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxHistory" Then
            If UI.boxHistory.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxLogs" Then
            If UI.boxLogs.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxDumps" Then
            If UI.boxDumps.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxRecent" Then
            If UI.boxRecent.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxMisc" Then
            If UI.boxMisc.Checked = True Then
                Return True
            Else
                Return False
            End If
        ElseIf boxName = "boxRegistry" Then
            Return enable_registry_cleaning
        End If

        Return False
    End Function

    ''' <summary>
    ''' Checks if the given process is currently running
    ''' </summary>
    ''' <param name="procname">The name of the process</param>
    ''' <returns>True if the process is running and false otherwise, e.g., firefox, iexplore</returns>
    Public Shared Function ProcessRunning(ByVal procname As String) As Boolean
        ' GetProcessesByName expects the name without ".exe".
        If Process.GetProcessesByName(procname).Count <> 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Kills the process(es) with the given name in all user accounts
    ''' </summary>
    ''' <param name="processname">The name of the Process to kill e.g. firefox or firefox.exe</param>
    Public Shared Sub EndProcess(ByVal processname As String)
        ' The check is case-sensitive, so "FIREFOX.EXE" keeps its extension and matches no
        ' process.
        If processname.EndsWith(".exe") = False Then
            For Each Proc As Process In Process.GetProcessesByName(processname)
                Try
                    Proc.Kill()
                Catch ex As Exception
                    ' A process that cannot be killed is passed over, in both branches, and the
                    ' remaining ones are still killed.
                    Continue For
                End Try
            Next
        Else
            ' The last four characters are removed, so "firefox.exe" becomes "firefox".
            For Each Proc As Process In Process.GetProcessesByName(processname.Remove(processname.Length - 4))
                Try
                    Proc.Kill()
                Catch ex As Exception
                    Continue For
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks if a registry key exists
    ''' </summary>
    ''' <param name="key">The registery key to be checked. Supports pipe delimiters, from winapp2.ini</param>
    ''' <returns>True if the key exists and False otherwise</returns>
    Public Shared Function RegKeyExists(ByVal key As String) As Boolean
        Try
            ' winapp2.ini separates key and value with a pipe. "HKCU\Software\Foo|Bar" becomes
            ' "HKCU\Software\Foo\Bar", which is first tried as a key.
            If key.Contains("|") Then key = key.Replace("|", "\")
            If key.EndsWith("\") Then key = key.TrimEnd("\"c)
            Dim orig_key As String = key
            Dim reg As Microsoft.Win32.RegistryKey
            ' Only these five short prefixes open a hive. For any other text reg stays Nothing and
            ' only the value check below runs. It can still match a path already written as
            ' "HKEY_CURRENT_USER\...".
            If key.StartsWith("HKLM\") Then
                ' The key is opened for writing. A key that exists but cannot be opened that way
                ' raises an exception, and the Catch reports it as False.
                key = key.Replace("HKLM\", "") : reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCU\") Then
                key = key.Replace("HKCU\", "") : reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCR\") Then
                key = key.Replace("HKCR\", "") : reg = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCC\") Then
                key = key.Replace("HKCC\", "") : reg = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKUS\") Then
                key = key.Replace("HKUS\", "") : reg = Microsoft.Win32.Registry.Users.OpenSubKey(key, True)
            End If

            If reg Is Nothing Then
                If orig_key.StartsWith("HKLM\") Then
                    orig_key = orig_key.Replace("HKLM\", "HKEY_LOCAL_MACHINE\")
                ElseIf orig_key.StartsWith("HKCU\") Then
                    orig_key = orig_key.Replace("HKCU\", "HKEY_CURRENT_USER\")
                ElseIf orig_key.StartsWith("HKCR\") Then
                    orig_key = orig_key.Replace("HKCR\", "HKEY_CLASSES_ROOT\")
                ElseIf orig_key.StartsWith("HKUS\") Then
                    orig_key = orig_key.Replace("HKUS\", "HKEY_USERS\")
                ElseIf orig_key.StartsWith("HKCC\") Then
                    orig_key = orig_key.Replace("HKCC\", "HKEY_CURRENT_CONFIG\")
                End If

                'Use a fallback in case the first check fails because for wiping shadow keys
                Dim index As Integer = orig_key.LastIndexOf("\")
                Dim value As String = orig_key.Remove(0, index + 1)
                orig_key = orig_key.Remove(index)
                ' GetValue also gives Nothing when the parent key is missing, so both cases count
                ' as absent.
                If Microsoft.Win32.Registry.GetValue(orig_key, value, Nothing) Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            Else
                reg.Close()
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns all the details of those registry locations which are not being ignored but can be safely cleaned
    ''' </summary>
    ''' <returns>A list containing all the registry locations that can be safely deleted, from winapp2.ini</returns>
    Public Shared Function GetWinappRegistryValues() As List(Of ListViewItem)
        Try
            ' Callers must handle two empty results: Nothing when the file is missing, and an
            ' empty list after an error.
            Dim OriginalIniPath As String = getWorkingDirectory() & "\scripts\winapp2.ini"
            If Not File.Exists(OriginalIniPath) Then
                Return Nothing
            End If

            'Check if file is accessible
            Try
                ' This is a probe for an exclusive lock. If the file is busy, the code waits 6
                ' seconds once and then reads it anyway.
                Dim FileNum As Integer = FreeFile()
                FileOpen(FileNum, OriginalIniPath, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite, -1)
                FileClose(FileNum)
            Catch ex As Exception
                Threading.Thread.Sleep(6000)
                Application.DoEvents()
            End Try

            ' Keys that appear before the first section header get this translated label as their
            ' type.
            Dim RegType As String = translate_string("Unused Registry Entry")
            Dim RegItem(1) As String
            Dim RegValue As ListViewItem
            Dim RegList As New List(Of ListViewItem)
            Dim line_cnt As Integer = 1

            Dim sr As New StreamReader(OriginalIniPath)
            While sr.Peek > -1
                Dim inLine As String = sr.ReadLine
                ' A header "[Foo *]" gives the type "Foo " with its trailing space. A header
                ' without "*]" keeps its closing bracket, so "[Foo]" gives "Foo]".
                If inLine.StartsWith("[") Then RegType = inLine.Replace("[", "") : RegType = RegType.Replace("*]", "") : line_cnt += 1

                If inLine.StartsWith("RegKey") Then
                    ' Everything up to the first "=" is dropped. "RegKey1=HKCU\Software\Foo"
                    ' leaves "HKCU\Software\Foo". A line with no "=" is left unchanged.
                    inLine = inLine.Remove(0, inLine.IndexOf("=") + 1)
                    ' VB's And evaluates both operands, so the ignore list is searched even for
                    ' keys that do not exist.
                    If RegKeyExists(inLine) And Not exclusion_exists(inLine) Then
                        RegItem(0) = RegType
                        RegItem(1) = inLine
                        RegValue = New ListViewItem(RegItem)
                        RegList.Add(RegValue)
                    End If
                End If
            End While
            sr.Close()

            Return RegList

        Catch ex As Exception
            write_error(ex)
            Return New List(Of ListViewItem)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the specified registry location
    ''' </summary>
    ''' <param name="value">The location to be deleted - registry key location with value(to delete value) or just key (to delete whole key) </param>
    Public Shared Sub DeleteFromRegistry(ByVal value As String)
        ' Entries that RegKeyExists does not find are skipped without any attempt to delete them.
        If RegKeyExists(value) Then
            ' A pipe marks a value. "HKCU\Software\Foo|Bar" deletes only value Bar, while a path
            ' without a pipe deletes the whole key.
            If value.Contains("|") Then
                delete_registry_value(value)
            Else
                delete_registry_key(value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a list of the most commonly used autostart programs for the current user. Also checks if the autostart can be safely removed.
    ''' </summary>
    Public Shared Function GetStartupItems() As System.Collections.Generic.List(Of StartupItem)
        Return scan_startup_items()
    End Function

    ''' <summary>
    ''' Delete the selected startup item
    ''' </summary>
    ''' <param name="entry">The name of the startup entry</param>
    ''' <param name="type">The run type of the startup entry as obtained from GetStartupItems</param>
    ''' <returns>True if the item was successfully removed. False if the removal failed</returns>
    Public Shared Function DeleteStartupItem(ByVal type As String, ByVal entry As String) As Boolean
        ' The type is compared with the translated labels. It must therefore come from
        ' GetStartupItems under the language currently set. The HKLM and HKCU types share one
        ' branch, so the entry is removed from all four Run locations whichever one was reported.
        If type = translate_string("HKLM:Run") Or type = translate_string("HKCU:Run") Then
            ' A missing key, a missing value or denied access in one location does not stop the
            ' other deletions. This branch returns True even if nothing was removed.
            On Error Resume Next
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(entry)
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(entry)
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(entry)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(entry)

            Return True
        ElseIf type = translate_string("HKLM:RunOnce") Or type = translate_string("HKCU:RunOnce") Then
            On Error Resume Next
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(entry)
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(entry)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(entry)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce", True).DeleteValue(entry)
            Return True
        ElseIf type.StartsWith(translate_string("User Startup")) Or type.StartsWith(translate_string("Common Startup")) Then
            On Error Resume Next
            ' The ".lnk" extension is added here, so entry must be the shortcut name without it.
            My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\Startup\" & entry & ".lnk")
            My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\Startup\" & entry & ".lnk")
            My.Computer.FileSystem.DeleteFile("C:\ProgramData\Microsoft\Windows\Start Menu\Programs\Startup\" & entry & ".lnk")
            Return True
        ElseIf type.StartsWith(translate_string("Scheduled Task")) Then
            On Error Resume Next
            My.Computer.FileSystem.DeleteFile("C:\Windows\Tasks\" & entry)
            My.Computer.FileSystem.DeleteFile("C:\Windows\System32\Tasks\" & entry)
            Return True
        End If
        ' False is returned only when the type matches none of the labels above.
        Return False
    End Function

    ''' <summary>
    ''' Delete all invalid startup entries
    ''' </summary>
    ''' <param name="dry_run">Set to true if you want just to check which startup entries would be deleted or are not safe to delete</param>
    ''' <returns>A list containing the names of all deleted entries</returns>
    Public Shared Function DeleteJunkStartups(ByVal dry_run As Boolean) As List(Of String)
        Dim del_list As New List(Of String)
        For Each entry In GetStartupItems()
            ' Only entries whose details end in the translated "safe" phrase are taken. The
            ' ignore-list key keeps both backslashes as written, because VB does not escape them:
            ' "startup-item\\Foo".
            If entry.ItemDetails.EndsWith(translate_string("Can be safely removed.")) And Not exclusion_exists("startup-item\\" & entry.ItemName) Then
                ' In a dry run the list is still filled, showing what would be deleted. Otherwise
                ' a name is listed whether or not the deletion succeeded.
                If Not dry_run Then DeleteStartupItem(entry.RunType, entry.ItemName)
                del_list.Add(entry.ItemName)
            End If
        Next
        Return del_list
    End Function

    ''' <summary>
    ''' Returns a list of the most commonly used startup programs as listviewitems
    ''' </summary>
    Public Shared Function GetStartupItemsAsListViewItems() As List(Of ListViewItem)
        Dim itm As ListViewItem
        Dim itms() As String
        Dim entries As New List(Of ListViewItem)

        For Each entry In GetStartupItems()
            itms = New String(2) {}
            ' In VB a Nothing string compares equal to "", so the first test already covers
            ' Nothing. Blank and single-space names are shown as "Unknown Item".
            If entry.ItemName = "" Or entry.ItemName = " " Or entry.ItemName = Nothing Then
                itms(0) = translate_string("Unknown Item")
            Else
                ' Shortcut names are shown without ".lnk", for example "App.lnk" becomes "App". If
                ' that fails, the error is logged and the name cell is left empty.
                If entry.ItemName.EndsWith(".lnk") Then
                    Try
                        itms(0) = Path.GetFileNameWithoutExtension(entry.ItemName)
                    Catch ex As Exception
                        write_error(ex)
                    End Try
                Else
                    itms(0) = entry.ItemName
                End If
            End If
            itms(1) = entry.RunType
            itms(2) = entry.ItemData
            itm = New ListViewItem(itms)
            ' Tag carries ItemDetails, the text that DeleteJunkStartups checks for the "safe"
            ' phrase.
            itm.Tag = entry.ItemDetails

            entries.Add(itm)
        Next

        Return entries
    End Function

    ''' <summary>
    ''' Compute the size of the contents of a Folder/Directory
    ''' </summary>
    ''' <param name="dirpath">The path of the folder/directory whose contents size is to be computed</param>
    ''' <param name="recurse">(optional) Iterate through sub-directories recursively if set to true (default)</param>
    ''' <returns>The size of the contents of the given directory(in bytes)</returns>
    Public Shared Function GetContentsSize(ByVal dirpath As String, Optional ByVal recurse As Boolean = True) As Double
        ' The size is in bytes, returned as a Double.
        Return routines_UI_extensions.GetContentsSize(dirpath, recurse)
    End Function
End Class
