Imports System.IO
Module routines_UI_extensions
    ''' <summary>
    ''' This is the working directory at module start, not necessarily the executable's folder.
    ''' </summary>
    Friend aPath As String = Environment.CurrentDirectory
    Friend ScriptsDir As String = Environment.CurrentDirectory & "\scripts"
    Private Const url As String = "http://content.updates.example/updates/systemninja/sync/"
    Friend debug_mode As Boolean
    Friend is_test_mode As Boolean = False
    Private util As New System.Ninja.Utilities.UtilFunctions
    Friend files_found As Integer
    Friend cumulative_file_size As Double
    ''' <summary>
    ''' The folder that holds the executable, with its scripts, modules, plugins and localizations.
    ''' </summary>
    Friend ApplicationDirectory As String = Application.StartupPath
    ''' <summary>
    ''' The translated middle of the results header, "N Files Found (X MiB)".
    ''' </summary>
    Friend files_found_string As String = "Files Found ("
    Friend show_delete_file_confirmation As Boolean = True
    Friend enable_registry_cleaning As Boolean
    ''' <summary>
    ''' Add-on settings, each stored as "[AssemblyName]value" (see API.addSetting).
    ''' </summary>
    Friend plugin_settings As New List(Of String)


    Public Function is_browser_running() As Boolean
        If util.ProcessRunning("iexplore") Then
            Return True
        End If
        If util.ProcessRunning("chrome") Then
            Return True
        End If
        If util.ProcessRunning("firefox") Then
            Return True
        End If
        If util.ProcessRunning("opera") Then
            Return True
        End If
        Return False
    End Function

    Public Sub save_log(ByVal control As ListView)
        UI.Cursor = Cursors.WaitCursor
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "Log File (*.log)|*.log"
        saveFileDialog1.DefaultExt = ".txt"
        saveFileDialog1.FilterIndex = 2
        saveFileDialog1.RestoreDirectory = True
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Lines are appended one at a time, so any existing file is removed first.
            util.DeleteIfPermitted(saveFileDialog1.FileName)
            For Each n As ListViewItem In control.Items
                ' Every item needs at least two subitems, or this throws.
                Dim issue As String = n.SubItems(0).Text
                Dim status As String = n.SubItems(1).Text
                ' Each line reads "issue  {status}", for example "Temp files  {Found}".
                My.Computer.FileSystem.WriteAllText(saveFileDialog1.FileName, issue & "  {" & status & "}" & Environment.NewLine, True)
            Next
            UI.tooltip_translated.Show(get_string("Log file saved!"), UI, 1500)
        End If
        UI.Cursor = Cursors.Default
    End Sub
    Public Sub write_error(ByVal error_message As String)
        ' Logging happens only in debug mode. Write failures are swallowed so callers never see an
        ' error from here.
        If debug_mode Then
            Try
                Dim txtWriter As TextWriter = File.AppendText(aPath & "\debug-errors.log")
                txtWriter.WriteLine(error_message)
                txtWriter.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub write_error(ByVal ex As Exception)
        write_error(ex.ToString())
    End Sub

    ''' <summary>
    ''' The size in bytes of the files in the folder, and in its subfolders when recurse is True.
    ''' </summary>
    Public Function GetContentsSize(ByVal dirpath As String, Optional ByVal recurse As Boolean = True) As Double
        Dim size As Double = 0
        For Each file_entry As String In Directory.GetFiles(dirpath, "*", If(recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
            size += New FileInfo(file_entry).Length
        Next
        Return size
    End Function

    Public Function FileOrPathExists(ByVal path As String) As Boolean
        Return File.Exists(path) Or Directory.Exists(path)
    End Function

    ''' <summary>
    ''' Drives that hold a Windows user folder, followed by the directories mounted through the
    ''' inclusion list ("[MOUNT]path"), which are scanned as if they were such drives.
    ''' </summary>
    Public Function get_mounted_system_drives() As List(Of String)
        Dim drives As New List(Of String)
        For Each drive As String In Directory.GetLogicalDrives()
            If Directory.Exists(drive & "Users") Or Directory.Exists(drive & "Documents and Settings") Then drives.Add(drive)
        Next
        For Each include As String In UI.lbInclude.Items
            If include.StartsWith("[MOUNT]") Then drives.Add(include.Replace("[MOUNT]", ""))
        Next
        Return drives
    End Function

    ''' <summary>
    ''' Opens the hive named by the key's short prefix (as in winapp2.ini) and strips the prefix.
    ''' </summary>
    Private Function open_registry_hive(ByRef key As String) As Microsoft.Win32.RegistryKey
        Dim hives As New Dictionary(Of String, Microsoft.Win32.RegistryKey) From {{"HKLM\", Microsoft.Win32.Registry.LocalMachine}, {"HKCU\", Microsoft.Win32.Registry.CurrentUser}, {"HKCR\", Microsoft.Win32.Registry.ClassesRoot}, {"HKCC\", Microsoft.Win32.Registry.CurrentConfig}, {"HKUS\", Microsoft.Win32.Registry.Users}}
        For Each hive In hives
            If key.StartsWith(hive.Key) Then
                key = key.Remove(0, hive.Key.Length)
                Return hive.Value
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Deletes the value after the "|": "HKCU\Software\Foo|Bar" deletes Bar from Foo.
    ''' </summary>
    Public Sub delete_registry_value(ByVal value As String)
        Try
            Dim key As String = value.Remove(value.IndexOf("|"))
            Using reg As Microsoft.Win32.RegistryKey = open_registry_hive(key).OpenSubKey(key, True)
                reg.DeleteValue(value.Substring(value.IndexOf("|") + 1))
            End Using
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    Public Sub delete_registry_key(ByVal key As String)
        Try
            key = key.TrimEnd("\"c)
            open_registry_hive(key).DeleteSubKeyTree(key)
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the installer of the latest version to the temporary folder as setup-pro.exe.
    ''' </summary>
    Public Sub download_latest_pro_version()
        Try
            Using client As New Net.WebClient()
                client.DownloadFile(url & "setup-pro.exe", My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe")
            End Using
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

End Module
