' Loads a translation table for the selected language and applies it to the program's windows,
' tabs and menus. translate_strings reads the locale file for `language` into a private list of
' lines. It then walks each form's child controls and sets fixed captions, all through get_string.
' get_string finds a line whose text before "|" equals the requested key and returns the text
' after it, recording keys it cannot find in untranslated_strings. get_system_language maps the
' current culture name to a language name.
Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports System.Globalization

Module routines_language

    ''' <summary>
    ''' The selected language name; it becomes part of the locale file name, and the exact value
    ''' "English" makes get_string skip the table entirely.
    ''' </summary>
    Friend language As String
    ''' <summary>
    ''' Every key get_string could not find, each added once, in the order first requested.
    ''' </summary>
    Friend untranslated_strings As New List(Of String)

    Private current_language_array As New List(Of String)

    Public Sub translate_strings()
        Dim file As String = ApplicationDirectory & "\localizations\lang." & language & ".locale"
        Try
            If IO.File.Exists(file) Then
                ' The table is cleared only when a new file exists; if the file is missing, the
                ' previous table stays and the controls below are still translated with it.
                current_language_array.Clear()
                Dim file_reader As IO.StreamReader

                Dim line_of_text As String = Nothing

                file_reader = New System.IO.StreamReader(file)

                While (file_reader.Peek() > -1)

                    line_of_text = file_reader.ReadLine()
                    If Not line_of_text.StartsWith("//*") Then
                        current_language_array.Add(line_of_text)
                    End If
                End While
                file_reader.Close()
            End If

            ' Form captions themselves are not looked up here, because TranslateControl only
            ' visits the children of each control it is given.
            TranslateForms(UI, My.Forms.frmBrowserRunning, My.Forms.frmDeletionWarning, My.Forms.frmDriveSelector, My.Forms.frmIgnoreScripts, My.Forms.frmIncludeFolder, My.Forms.frmUpdateAvailable)

            ' The current selection's position is read before the items are cleared, and the same
            ' position is selected again in the new language.
            Dim existing_drive_mode As Integer = UI.cboDriveMode.SelectedIndex
            UI.cboDriveMode.Items.Clear()
            UI.cboDriveMode.Items.Add(get_string("Show the Drive Selector dialog"))
            UI.cboDriveMode.Items.Add(get_string("Only scan the system drive"))
            UI.cboDriveMode.Items.Add(get_string("Scan all available drives"))
            UI.cboDriveMode.SelectedIndex = existing_drive_mode


            UI.btnFolder.Text = get_string("Scan Folder")
            UI.btnDrive.Text = get_string("Scan Hard Drive")
            UI.tabCleaner.Text = get_string("Junk Scanner")
            UI.tabSystemTools.Text = get_string("System Tools")
            UI.tabAnalysis.Text = get_string("PC Analysis")
            UI.tabOptions.Text = get_string("Options")
            UI.tabCredits.Text = get_string("About")
            UI.tabIgnore.Text = get_string("Ignore Files")
            UI.tabInclusions.Text = get_string("Scan Inclusions")
            UI.tabSettings.Text = get_string("Settings")
            UI.tabStartup.Text = get_string("Startup Manager")
            UI.tabDuplicate.Text = get_string("Duplicate Finder")
            UI.tabProcess.Text = get_string("Process Manager")
            UI.tabTools.Text = get_string("Additional Tools")
            UI.tabUninstaller.Text = get_string("App Uninstaller")
            UI.btnGetPro.Text = get_string("Upgrade")
            UI.boxPreserveUISize.Text = get_string("Preserve Window/Column sizes")
            ' The key includes the trailing " (", so the locale file must hold exactly that text
            ' before its "|".
            files_found_string = get_string("Files Found (")

            ' Column headers are set only once the list view has columns.
            If UI.lb.Columns.Count > 0 Then
                UI.lb.Columns(0).Text = get_string("0 Files Found (0MiB)")
                UI.lb.Columns(1).Text = get_string("Size")
                UI.lb.Columns(2).Text = get_string("Type")
            End If

            'Translate context menu for listbox
            UI.mnuDelete.Text = get_string("Delete File")
            UI.OpenContainingFolderToolStripMenuItem.Text = get_string("Open Containing Folder")
            UI.mnuIgnore.Text = get_string("Ignore this file")
            UI.IgnoreSpecificProgramsToolStripMenuItem.Text = get_string("Ignore files of this type")
            UI.mnuSaveJunkList.Text = get_string("Save list to text file...")
            UI.SearchResultsToolStripMenuItem.Text = get_string("Search results...")
        Catch ex As Exception

            ' Any failure, such as an unreadable file or a selection index the refilled combo
            ' cannot take, is logged and shown, and captions after the failing step keep their
            ' previous text.
            write_error(ex)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub TranslateForms(ParamArray forms() As Control)
        For f As Integer = 0 To forms.Length - 1
            TranslateControl(forms(f))
        Next
    End Sub

    Public Sub TranslateControl(Ctrl As Control)
        For Each child As Control In Ctrl.Controls
            ' Double spaces are deleted, not collapsed, before lookup, so "Scan  Folder" is looked
            ' up as "ScanFolder"; controls with empty text skip lookup but their children are
            ' still visited.
            If child.Text <> "" Then child.Text = get_string(child.Text.Replace("  ", ""))
            TranslateControl(child)
        Next
    End Sub

    ''' <summary>
    ''' Returns the translation followed by TrailingCharacters, with "System Ninja" in the result
    ''' replaced by AppName.
    ''' </summary>
    Public Function get_string(initial_string As String, Optional TrailingCharacters As String = "") As String
        If language = "English" Then
            Return initial_string.Replace("System Ninja", AppName) & TrailingCharacters
        Else
            For Each current_line As String In current_language_array
                ' The first line whose text up to "|" equals the key wins; for example, key
                ' "Options" and line "Options|Optionen" give "Optionen", while a line "Options
                ' Menu|..." does not match because "|" must follow the key directly.
                If current_line.StartsWith(initial_string & "|") Then
                    Dim return_string As String = current_line.Replace(initial_string & "|", "")
                    return_string = return_string.Replace("System Ninja", AppName)

                    Return return_string & TrailingCharacters
                End If
            Next


            ' Empty text and the bare product name are returned unchanged and never recorded as
            ' untranslated, and this branch does not substitute AppName.
            If initial_string = "" Or initial_string = "System Ninja" Then
                Return initial_string & TrailingCharacters
            End If
            If Not untranslated_strings.Contains(initial_string) Then
                untranslated_strings.Add(initial_string)
            End If
            Return initial_string & TrailingCharacters
        End If
    End Function


    ''' <summary>
    ''' Checks run in order and each match overwrites the result, so on any overlap the later rule
    ''' wins; a culture not listed, such as en-US, returns "English".
    ''' </summary>
    Public Function get_system_language() As String
        Dim language_name As String = "English"
        Dim current_thread_language As String = CultureInfo.CurrentCulture.Name

        If current_thread_language = "en-GB" Then language_name = "English (UK)"
        If current_thread_language = "en-AU" Then language_name = "English (UK)"
        If current_thread_language = "en-CA" Then language_name = "English (UK)"
        If current_thread_language = "pt-BR" Then language_name = "Brazilian"
        If current_thread_language = "ca-ES" Then language_name = "Catalan"
        If current_thread_language = "zh-CN" Then language_name = "Chinese (Simplified)"
        If current_thread_language = "cs-CZ" Then language_name = "Czech"
        If current_thread_language.StartsWith("nl-") Then language_name = "Dutch"
        If current_thread_language = "et-EE" Then language_name = "Estonian"
        If current_thread_language = "fi-FI" Then language_name = "Finnish"
        If current_thread_language.StartsWith("fr-") Then language_name = "French"
        If current_thread_language.StartsWith("de-") Then language_name = "German"
        If current_thread_language = "hu-HU" Then language_name = "Hungarian"
        If current_thread_language.StartsWith("it-") Then language_name = "Italian"
        ' Matches any culture name starting "el", with or without a region.
        If current_thread_language.StartsWith("el") Then language_name = "Greek"
        ' Matches by region suffix, so both nb-NO and nn-NO give Norwegian.
        If current_thread_language.EndsWith("-NO") Then language_name = "Norwegian"
        If current_thread_language = "pl-PL" Then language_name = "Polski"
        If current_thread_language = "ru-RU" Then language_name = "Russian"
        If current_thread_language = "sl-SI" Then language_name = "Slovenian"
        If current_thread_language.StartsWith("es-") Then language_name = "Spanish"
        If current_thread_language = "tr-TR" Then language_name = "Turkish"
        If current_thread_language = "uk-UA" Then language_name = "Ukrainian"
        If current_thread_language = "vi-VN" Then language_name = "Vietnamese"

        Return language_name
    End Function
End Module
