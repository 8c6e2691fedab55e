' Reads a rule file of INI-like entries and reports matching files to the scanner window.
' parse_winapp splits the file into blank-line-separated entries and hands each one to
' parse_entry. parse_entry reads an entry's lines in order: a bracketed name, detection lines that
' decide whether the entry applies, filter lines tied to the window's check boxes, and FileKey
' lines passed on to parse_filekey. parse_filekey expands the folder, lists its files and sends
' each path that matches a pattern to UI.AddJunk. get_proper_path expands the placeholders used by
' both detection and FileKey lines.
Imports System.IO
Imports System.Environment
Imports System_Ninja.API

Module winapp_parser
    Public Sub parse_winapp(winfile As String)
        Dim line As String
        Dim entry As String = ""
        Dim reader As IO.StreamReader = Nothing
        Try
            ' Returning here still runs the Finally block, so scan_completed is reported even when
            ' the file is absent.
            If Not IO.File.Exists(winfile) Then Return
            reader = New StreamReader(winfile)
            While reader.Peek() > -1

                line = reader.ReadLine()
                ' A blank line ends an entry; the lines before it are joined with newlines, and an
                ' entry is parsed only when such a blank line follows it.
                If line = "" Then
                    entry = entry.Trim
                    parse_entry(entry)

                    ' Lets the window process messages between entries so it stays responsive
                    ' during a long file.
                    Application.DoEvents()
                    entry = ""
                Else
                    entry = entry & Environment.NewLine & line
                End If
            End While
            reader.Close()
        Catch ex As Exception

            write_error(ex)

        Finally
            If reader IsNot Nothing Then reader.Close()
            ' Runs after success, failure or the early return alike.
            UI.scan_completed()
        End Try
    End Sub

    Private Sub parse_entry(entry As String)
        ' The version comment block is not a rule and is skipped.
        If entry.StartsWith("; Version") Then
            Return
        End If

        ' Set once any detection succeeds and never reset within the entry, so one matching
        ' detection is enough; it is checked when each FileKey is reached, so detection lines must
        ' come before the FileKey lines they govern.
        Dim should_be_added As Boolean = False
        Dim app_name As String = ""
        Dim detection_command As String = ""


        For Each line In entry.Split(Environment.NewLine)
            ' Trimming strips surrounding whitespace so the prefix tests below see the key name
            ' first.
            line = line.Trim
            If line.StartsWith("[") Then
                ' Example: "[Foo Cache *]" becomes "Foo Cache ", keeping the trailing space.
                app_name = line.Replace("[", "")
                app_name = app_name.Replace("*]", "")
            End If

            If line.StartsWith("SpecialDetect") Then
                ' With the history box unchecked, an entry with a SpecialDetect line stops here
                ' and none of its later FileKeys are used.
                If Not UI.boxHistory.Checked Then Exit For
                If line.StartsWith("SpecialDetect=DET_MOZILLA") Then If mozilla_path_exists() Then should_be_added = True
                If line.StartsWith("SpecialDetect=DET_THUNDERBIRD") Then If thunderbird_path_exists() Then should_be_added = True
                If line.StartsWith("SpecialDetect=OPERA") Then If opera_path_exists() Then should_be_added = True
            End If

            If line.StartsWith("DetectOS") Then
                Try
                    Dim os_version As String = Environment.OSVersion.Version.ToString
                    ' Keeps the first three characters, so "6.1.7601.65536" becomes "6.1" and
                    ' "10.0.19045.0" becomes "10.", which parse as 6.1 and 10.
                    os_version = os_version.Remove(3)
                    Dim winapp2_version = line.Replace("DetectOS" & "=", "")
                    ' Pipes on both sides require an exact match; a leading pipe alone sets an
                    ' upper bound and a trailing pipe alone a lower bound. Example: OS 6.1 with
                    ' "DetectOS=6.2|" gives 6.1 < 6.2 and drops the rest of the entry. A value
                    ' that does not parse throws into the empty Catch, and the entry continues as
                    ' if the line were absent.
                    If winapp2_version.StartsWith("|") And winapp2_version.EndsWith("|") Then

                        If Not Single.Parse(os_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) = Single.Parse(winapp2_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) Then
                            'skip this line.  OS too old or too new
                            Exit For
                        End If
                    Else
                        If winapp2_version.StartsWith("|") Then
                            If Single.Parse(os_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) > Single.Parse(winapp2_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) Then
                                'skip this line.  OS too new
                                Exit For
                            End If
                        End If

                        If winapp2_version.EndsWith("|") Then
                            If Single.Parse(os_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) < Single.Parse(winapp2_version.Trim("|"), Globalization.CultureInfo.InvariantCulture) Then
                                'skip this line.  OS too old
                                Exit For
                            End If
                        End If
                    End If

                Catch ex As Exception
                End Try
            End If

            ' Also takes DetectFile lines, whose prefix get_proper_path strips; the expanded value
            ' is tried with FileOrPathExists first and then with API.RegKeyExists.
            If line.StartsWith("Detect") Then
                detection_command = get_proper_path(line)
                If FileOrPathExists(detection_command) Then
                    should_be_added = True
                ElseIf API.RegKeyExists(detection_command) Then
                    should_be_added = True
                End If

            End If

            ' A Warning line ends the entry, so FileKeys after it are ignored.
            If line.StartsWith("Warning=") Then
                Exit For
            ElseIf line = "Section=Games" Then
                If Not UI.boxGames.Checked Then
                    Return
                End If
            ElseIf line = "LangSecRef=3025" Then
                If Not UI.boxLogs.Checked Then
                    Return
                End If
            ElseIf line = "LangSecRef=3022" Then
                If Not UI.boxHistory.Checked Then
                    Exit For

                End If
            End If

            ' FileKeys reached before any detection succeeded are dropped, not deferred.
            If line.StartsWith("FileKey") Then
                If should_be_added Then
                    parse_filekey(line, app_name)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Takes a value such as "FileKey1=%LocalAppData%\Foo|*.log;*.tmp|RECURSE", expands the folder,
    ''' and passes each file in it whose full path matches one of the ";"-separated patterns to
    ''' UI.AddJunk under app_name.
    ''' </summary>
    Public Sub parse_filekey(line As String, app_name As String)
        ' Drops everything up to and including the first "="; if there is no "=", IndexOf gives -1
        ' and nothing is removed.
        line = line.Remove(0, line.IndexOf("=") + 1)
        line = get_proper_path(line)
        Dim recurse As Boolean = False

        ' The flag is recognised only as the final segment.
        If line.EndsWith("|RECURSE") Then
            recurse = True
            line = line.Replace("|RECURSE", "")
        End If

        Dim main_folder As String

        If line.Contains("|") Then
            ' The folder is the text before the first "|"; with no "|", the whole value is the
            ' folder and also becomes the single pattern below.
            main_folder = line.Remove(line.IndexOf("|"))
        Else
            main_folder = line
        End If




        Dim list_of_dirs As New List(Of String)
        If main_folder.Contains("*") Then
            ' Only the first "*" is expanded, against the folder text before it. Example:
            ' "C:\Data\*\Cache" lists the subfolders of "C:\Data\" and yields "C:\Data\A\Cache",
            ' "C:\Data\B\Cache"; if "C:\Data\" is missing, the list stays empty and nothing is
            ' scanned.
            Dim wildcard_section = main_folder.Remove(main_folder.IndexOf("*"))
            If IO.Directory.Exists(wildcard_section) Then
                For Each sub_folder As String In IO.Directory.GetDirectories(wildcard_section)
                    list_of_dirs.Add(main_folder.Replace(wildcard_section & "*", sub_folder))
                Next
            End If
        Else
            list_of_dirs.Add(main_folder)
        End If

        For Each subbed_main_folder As String In list_of_dirs
            If IO.Directory.Exists(subbed_main_folder) Then
                Dim commands As New List(Of String)
                ' The patterns are the line with the folder, as written, and its "|" removed.
                For Each item In Split(line.Replace(main_folder & "|", ""), ";")
                    commands.Add(item)
                Next
                If recurse Then
                    Dim counter As Integer = 0
                    For Each file As String In My.Computer.FileSystem.GetFiles(subbed_main_folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*")
                        For Each command As String In commands
                            ' Like tests the full path, so a pattern needs a leading "*" to match
                            ' by file name; "*.log" matches "C:\Data\A\Cache\x.log", but "x.log"
                            ' alone does not.
                            If file Like command Then
                                UI.AddJunk(file, app_name, False)
                            End If
                        Next
                        counter += 1
                        ' The counter reaches 41 before yielding, so the window processes messages
                        ' once per 41 files during recursive scans.
                        If counter > 40 Then
                            Application.DoEvents()
                            counter = 0
                        End If
                    Next
                Else
                    ' Top-level scans do not yield to the window.
                    For Each file As String In My.Computer.FileSystem.GetFiles(subbed_main_folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*")
                        For Each command As String In commands
                            If file Like command Then
                                UI.AddJunk(file, app_name, False)
                            End If
                        Next
                    Next
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' True when any of four browser profile folders under the local application data folder
    ''' exists.
    ''' </summary>
    Private Function mozilla_path_exists() As Boolean
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla\Firefox\") Then
            Return True
        ElseIf Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Moonchild Productions\PaleMoon\") Then
            Return True
        ElseIf Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla\Waterfox\") Then
            Return True
        ElseIf Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Moonchild Productions\Pale Moon\") Then
            Return True
        End If

        Return False
    End Function
    Private Function opera_path_exists() As Boolean
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Opera") Then

            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when either of two mail client folders under the local application data folder exists.
    ''' </summary>
    Private Function thunderbird_path_exists() As Boolean
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Thunderbird\") Then
            Return True
        ElseIf Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla Messaging\Thunderbird\") Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Turns a Detect or FileKey value into a concrete path by plain string substitution.
    ''' Replacements are case-sensitive, so only the listed spellings are expanded; for example,
    ''' "%windir%" and "%WinDir%" are expanded, but "%WINDIR%" is not.
    ''' </summary>
    Public Function get_proper_path(ByVal Command As String) As String
        Command = Command.Replace("Detect" & "=", "")
        Command = Command.Replace("DetectFile" & "=", "")
        Command = Command.Replace("%ProgramFiles%", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles))
        Command = Command.Replace("%windir%", "C:\Windows")
        ' Both %appdata% spellings map to the local, not roaming, application data folder.
        Command = Command.Replace("%appdata%", Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
        Command = Command.Replace("%AppData%", Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
        Command = Command.Replace("%LocalAppData%", Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
        Command = Command.Replace("%CommonAppData%", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))

        ' Example: for user "x", %UserProfile% becomes "C:\Users\x" if that folder exists and
        ' "C:\Documents and Settings\x" otherwise.
        If IO.Directory.Exists("C:\Users\" & Environment.UserName) Then
            Command = Command.Replace("%UserProfile%", "C:\Users\" & Environment.UserName)
            Command = Command.Replace("%UserProfile%", "C:\Users\" & Environment.UserName)
        Else
            Command = Command.Replace("%UserProfile%", "C:\Documents and Settings\" & Environment.UserName)
            Command = Command.Replace("%UserProfile%", "C:\Documents and Settings\" & Environment.UserName)
        End If

        ' Removes this application's own product, company and version names wherever they are
        ' followed by a backslash in the value.
        Command = Command.Replace(System.Windows.Forms.Application.ProductName & "\", "")
        Command = Command.Replace(System.Windows.Forms.Application.CompanyName & "\", "")
        Command = Command.Replace(System.Windows.Forms.Application.ProductVersion & "\", "")
        ' Drive placeholders are fixed to C: rather than read from the system.
        Command = Command.Replace("%rootdir%", "C:")
        Command = Command.Replace("%homedrive%", "C:")
        Command = Command.Replace("%WinDir%", "C:\Windows")
        Command = Command.Replace("%systemdrive%", "C:")
        Command = Command.Replace("%CommonProgramFiles%", Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles))


        Return Command
    End Function
End Module
