Imports System.IO
Imports System.Net
Imports System.Threading
Imports DevComponents.DotNetBar

Partial Public Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

#Region "Events"
    ''' <summary>
    ''' Toggles the ignore list between list mode and a free-text editor. The button's translated
    ''' caption holds the state: "Edit As Text" means list mode, and any other caption means the
    ''' editor is open and this click saves.
    ''' </summary>
    Private Sub btnTextEdit_Click(sender As Object, e As EventArgs) Handles btnTextEdit.Click


        Try

            If btnTextEdit.Text = get_string("Edit As Text", "") Then

                ' The items are joined one per line with no trailing newline, so "a" and "b"
                ' become "a" + NewLine + "b". An empty list leaves the box empty.
                Dim tx As New TextBox
                tx.Multiline = True

                If lbIgnore.Items.Count > 0 Then

                    For Each item As String In lbIgnore.Items

                        If tx.Text = "" Then
                            tx.Text = item
                        Else
                            tx.Text = tx.Text + Environment.NewLine & item
                        End If

                    Next

                End If

                ' The text box is added as a child of the list and fills it, so the list stays
                ' underneath and is rebuilt from the box on save.
                lbIgnore.Controls.Add(tx)
                tx.Dock = DockStyle.Fill

                ' Adding, removing and clearing are disabled while the editor is open, so the list
                ' cannot change before the text is read back.
                groupAddExclusions.Enabled = False
                btnRemove.Enabled = False
                btnClearAll.Enabled = False
                btnTextEdit.Text = get_string("Save Changes", "")


            Else

                ' Saving rebuilds the list from each text box child. Lines of two characters or
                ' fewer, blank ones included, are dropped, so "ab" is lost and "abc" is kept. Each
                ' box is disposed once its lines are read.
                lbIgnore.Items.Clear()

                For Each box As TextBox In lbIgnore.Controls

                    For Each line As String In box.Lines

                        If line.Length > 2 Then
                            lbIgnore.Items.Add(line)
                        End If

                    Next
                    box.Dispose()

                Next

                groupAddExclusions.Enabled = True
                btnRemove.Enabled = True
                btnClearAll.Enabled = True
                btnTextEdit.Text = get_string("Edit As Text", "")


            End If

        Catch ex As Exception
            ' Errors from either branch go to write_error instead of a message.
            write_error(ex)
        End Try

    End Sub

    Private Sub btnClearInclusions_Click(sender As Object, e As EventArgs) Handles btnClearInclusions.Click

        ' The whole include list is emptied at once, with no confirmation.
        lbInclude.Items.Clear()

    End Sub

    Private Sub btnRemoveInclusion_Click(sender As Object, e As EventArgs) Handles btnRemoveInclusion.Click

        ' Only the single SelectedItem is removed, even when several rows are selected.
        If lbInclude.SelectedItems.Count = 0 Then Exit Sub

        lbInclude.Items.Remove(lbInclude.SelectedItem)

    End Sub

    Private Sub btnIncludeFile_Click(sender As Object, e As EventArgs) Handles btnIncludeFile.Click

        ' A chosen file enters the include list as "[FILE] " plus its full path, with the trailing
        ' space that UI_Thread_Scripts_Exec strips. Duplicates are not checked here.
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "All Files| *.*"
        If ofd.ShowDialog = DialogResult.OK Then
            On Error Resume Next
            lbInclude.Items.Add("[FILE] " & ofd.FileName)
        End If

    End Sub


    Private Sub btnIncludeFolder_Click(sender As Object, e As EventArgs) Handles btnIncludeFolder.Click

        ' Opens frmIncludeFolder modally; this handler adds nothing to the list itself.
        frmIncludeFolder.ShowDialog()

    End Sub

    Private Sub btnMountDirectory_Click(sender As Object, e As EventArgs) Handles btnMountDirectory.Click

        ' A mounted directory is stored as "[MOUNT]" followed directly by the path, with no space.
        ' This handler skips an entry that is already listed.
        Dim fbd As New FolderBrowserDialog()
        fbd.ShowNewFolderButton = False
        fbd.Description = get_string("Please select the directory that you want System Ninja to clean.", "")

        If fbd.ShowDialog = DialogResult.OK Then
            If lbInclude.Items.Contains("[MOUNT]" & fbd.SelectedPath) = False Then
                lbInclude.Items.Add("[MOUNT]" & fbd.SelectedPath)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Works like btnTextEdit_Click but for the include list. On save, only lines longer than three
    ''' characters are kept, so "C:\" is dropped.
    ''' </summary>
    Private Sub btnEditInclusionText_Click(sender As Object, e As EventArgs) Handles btnEditInclusionText.Click

        Try

            If btnEditInclusionText.Text = get_string("Edit As Text", "") Then

                Dim tx As New TextBox()
                tx.Multiline = True

                If lbInclude.Items.Count > 0 Then

                    For Each item As String In lbInclude.Items

                        If tx.Text = "" Then
                            tx.Text = item
                        Else
                            tx.Text = tx.Text + Environment.NewLine & item
                        End If

                    Next

                End If

                lbInclude.Controls.Add(tx)
                tx.Dock = DockStyle.Fill

                groupAddInclusion.Enabled = False
                btnRemoveInclusion.Enabled = False
                btnClearInclusions.Enabled = False
                btnEditInclusionText.Text = get_string("Save Changes", "")


            Else

                lbInclude.Items.Clear()

                For Each box As TextBox In lbInclude.Controls

                    For Each line As String In box.Lines

                        If line.Length > 3 Then
                            lbInclude.Items.Add(line)
                        End If

                    Next
                    box.Dispose()

                Next

                groupAddInclusion.Enabled = True
                btnRemoveInclusion.Enabled = True
                btnClearInclusions.Enabled = True
                btnEditInclusionText.Text = get_string("Edit As Text", "")


            End If

        Catch ex As Exception
            write_error(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Acts only when code equals the expected update code. It starts the download on a new thread,
    ''' then blocks the calling thread and polls every 500 ms until that thread ends.
    ''' </summary>
    Public Shared Sub new_version_available(code As String)

        If code = "UPDATE_CODE_PLACEHOLDER" Then

            Dim download As New Thread(AddressOf download_latest_pro_version)
            download.Start()

            While download.IsAlive
                Thread.Sleep(500)
            End While

            ' The downloaded installer is looked for as setup-pro.exe in the user's temp folder.
            Dim pro_file As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe"

            ' The And operator evaluates both checks. When both files exist, the dialog text has
            ' the translated word for download swapped for the one for install and is translated
            ' again. Otherwise the dialog is shown as translated.
            If File.Exists(ApplicationDirectory & "\unins000.exe") And File.Exists(pro_file) Then

                Dim up_dialog As New frmUpdateAvailable
                TranslateControl(up_dialog)
                up_dialog.Label2.Text = get_string(up_dialog.Label2.Text.Replace(get_string("download", ""), get_string("install", "")), "")
                up_dialog.ShowDialog()

            Else

                Dim up_dialog As New frmUpdateAvailable
                TranslateControl(up_dialog)
                up_dialog.ShowDialog()

            End If


        End If

    End Sub

    ''' <summary>
    ''' Returns the running byte total that add_junk_item adds to; nothing here resets it.
    ''' </summary>
    Public Shared Function GetJunkSize() As Double
        Return cumulative_file_size
    End Function


    ''' <summary>
    ''' The default popup is cancelled and the translated text of the control's Tag is shown through
    ''' the second tooltip, so each control's Tag holds the untranslated key.
    ''' </summary>
    Private Sub tooltip_returns_tag_Popup(sender As Object, e As PopupEventArgs) Handles tooltip_returns_tag.Popup
        Dim text As String = get_string(e.AssociatedControl.Tag.ToString, "")
        tooltip_translated.Show(text, e.AssociatedControl)
        e.Cancel = True
    End Sub

    Private Sub boxFolderConfig_CheckedChanged(sender As Object, e As EventArgs) Handles boxFolderConfig.CheckedChanged

        ' The warning matters only for a non-English interface, so English or an unset language
        ' returns without asking.
        If language = "English" Or language = "" Then Exit Sub

        If boxFolderConfig.Checked Then

            ' Cancelling unticks the box. That raises CheckedChanged again, but Checked is then
            ' False, so no second warning appears.
            If MessageBoxEx.Show(get_string("Cleaning folder configuration files will change some Windows folder names to English.", ""), get_string("Warning", ""), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
                boxFolderConfig.Checked = False
            End If

        End If

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

        ' Clearing the search resets every row's highlight to white.
        If txtSearch.Text = "" Then

            For Each item As ListViewItem In lb.Items
                item.BackColor = Color.White
            Next

        End If

        ' The placeholder caption counts as no search, so highlighting is left as it is.
        If txtSearch.Text = "" Or txtSearch.Text = get_string("Search...", "") Or txtSearch.Text = Nothing Then Exit Sub

        For Each item As ListViewItem In lb.Items

            ' Matching is case-insensitive and uses the path column only. Each match becomes
            ' TopItem in turn, so the list ends scrolled to the last match.
            If item.SubItems(0).Text.ToLower.Contains(txtSearch.Text.ToLower) Then
                lb.TopItem = item
                item.BackColor = Color.LightGoldenrodYellow
            Else
                item.BackColor = Color.White
            End If

        Next


    End Sub

    Private Sub txtSearch_MouseClick(sender As Object, e As MouseEventArgs) Handles txtSearch.MouseClick

        ' Clicking clears only the placeholder, so typing starts empty and real search text is
        ' kept.
        If txtSearch.Text = get_string("Search...", "") Then txtSearch.Text = ""

    End Sub

    Private Sub SearchResultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SearchResultsToolStripMenuItem.Click

        ' The search bar does not open over an empty results list. Hiding it moves focus back to
        ' the scan button.
        If lb.Items.Count = 0 Then Exit Sub

        If txtSearch.Visible Then
            show_search_bar(False)
            btnScan.Select()
        Else
            show_search_bar(True)
        End If

    End Sub

    Private Sub btnGetPro_Click(sender As Object, e As EventArgs) Handles btnGetPro.Click

        Try
            ' Opens support_url with the system's default handler; a failure shows its message in
            ' a plain box.
            Process.Start(support_url)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnCheckEmail_Click(sender As Object, e As EventArgs) Handles btnCheckEmail.Click

        If txtEmailAddress.Text.Contains("@") = False Or txtEmailAddress.Text.Length < 6 Then

            lblConfirm.ForeColor = Color.Red
            lblConfirm.Visible = True
            lblConfirm.Text = get_string("Invalid email address", "")

        Else

            btnCheckEmail.Enabled = False
            Dim wClient As New WebClient()

            ' The address is escaped into the query string and the whole reply is read. Only the
            ' exact body "active" counts as verified.
            Dim response As New StreamReader(wClient.OpenRead(licensing_server & "/license.php?email=" & Uri.EscapeDataString(txtEmailAddress.Text)))


            ' On success the button stays disabled and the address is kept in
            ' subscription_email_address. On failure the button is re-enabled for another try.
            If response.ReadToEnd() = "active" Then

                lblConfirm.ForeColor = Color.Green
                lblConfirm.Visible = True
                lblConfirm.Text = get_string("Verified!", "")
                subscription_email_address = txtEmailAddress.Text

            Else

                lblConfirm.ForeColor = Color.Red
                lblConfirm.Visible = True
                lblConfirm.Text = get_string("Failed", "")
                btnCheckEmail.Enabled = True

            End If

        End If


    End Sub

    Private Sub CreditsBrowser_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles CreditsBrowser.Navigating

        ' Links into the licensing site are cancelled in the embedded browser and opened with the
        ' default handler; all other navigation goes ahead.
        If e.Url.ToString.StartsWith("https://licensing.example") Then
            e.Cancel = True
            Process.Start(e.Url.ToString)
        End If

    End Sub

#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's components are disposed only on an explicit dispose. Finally makes
            ' sure the base form is disposed even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
