' Runs every ".ninjascript" file found under ScriptsDir and its subfolders, reading each line by
' line and passing command lines to ParseCommand, which hands found junk to UI.AddJunk or
' parse_filekey under the script's name. Header lines set that name and use the UI checkboxes to
' gate the commands that follow them. UI.scan_completed runs once at the end, even after an error.
Imports System.IO
Imports System_Ninja.routines_UI_extensions
Imports System_Ninja.routines_language

Module routines_ninjascript
    Private countAll As Int32
    Private itm As ListViewItem
    Private str(2) As String
    Private reg(1) As String

    Sub execute_scripts()
        Dim script As IO.StreamReader = Nothing
        Try
            For Each scriptFile As String In Directory.GetFiles(ScriptsDir, "*.ninjascript", SearchOption.AllDirectories)
                ' Per-file state: a category header only affects the commands after it in the same
                ' file.
                Dim isGameScript As Boolean = False
                Dim cmdOK As Boolean = True
                Dim scriptName As String = get_string("NinjaScript Entry")
                script = New IO.StreamReader(scriptFile)
                While script.Peek > -1
                    Dim cmd As String = script.ReadLine

                    If cmd.StartsWith("#ScriptName:") Then
                        scriptName = cmd.Replace("#ScriptName:", "")
                    ElseIf cmd.StartsWith("#CatTemp") Then
                        ' Once cmdOK is false it stays false for the rest of the file, because no
                        ' branch sets it back to true.
                        If Not UI.boxTemp.Checked Then cmdOK = False
                    ElseIf cmd.StartsWith("#CatGames") Then
                        isGameScript = True
                        If Not UI.boxGames.Checked Then cmdOK = False
                    ElseIf cmd.StartsWith("#CatCache") Then
                        isGameScript = True
                        If Not UI.boxCache.Checked Then cmdOK = False
                    ElseIf cmd.StartsWith("#CatThumbs") Then
                        isGameScript = True
                        If Not UI.boxThumbs.Checked Then cmdOK = False
                    ElseIf cmd.StartsWith("#CatHistory") Then
                        isGameScript = True
                        If Not UI.boxHistory.Checked Then cmdOK = False
                    ElseIf cmd.StartsWith("#CatWinLogs") Then
                        isGameScript = True
                        If Not UI.boxLogs.Checked Then cmdOK = False
                    Else
                        ' A "#CatTemp" file, or commands above any other category header, also
                        ' need boxMisc checked. For example, with boxTemp checked and boxMisc
                        ' unchecked, a "#CatTemp" file runs nothing.
                        If Not isGameScript Then
                            If Not UI.boxMisc.Checked Then cmdOK = False
                        End If

                        If cmdOK Then
                            ParseCommand(cmd, scriptName)
                        End If
                    End If

                    ' Pumps the UI message loop after every line so the window stays responsive.
                    Application.DoEvents()
                End While

                script.Close()
            Next
        Catch ex As Exception
            ' Any exception stops all remaining scripts; closing the current reader here releases
            ' the file.
            If script IsNot Nothing Then script.Close()
            write_error(ex.Message)
        End Try

        UI.scan_completed()
    End Sub

    ''' <summary>
    ''' Runs one command line of a script: "[FILE] path" and "[DIR] path" (or "[DIR] path|pattern")
    ''' as in the inclusion list, and "FileKeyN=" lines as in winapp2. Found junk is listed under
    ''' the script's name.
    ''' </summary>
    Sub ParseCommand(ByVal cmd As String, ByVal scriptName As String)
        If cmd.StartsWith("[FILE] ") Then
            If File.Exists(cmd.Replace("[FILE] ", "")) Then UI.AddJunk(cmd.Replace("[FILE] ", ""), scriptName, False)
        ElseIf cmd.StartsWith("[DIR] ") And cmd.Contains("|") Then
            parse_filekey(cmd.Replace("[DIR] ", "FileKey1="), scriptName)
        ElseIf cmd.StartsWith("[DIR] ") Then
            ' No existence check here, and a trailing backslash is appended before the folder is
            ' added.
            UI.AddJunk(cmd.Replace("[DIR] ", "") & "\", scriptName, True)
        ElseIf cmd.StartsWith("FileKey") Then
            parse_filekey(cmd, scriptName)
        End If
    End Sub
End Module
