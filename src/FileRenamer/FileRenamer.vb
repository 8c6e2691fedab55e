' A form that keeps a list of find-and-replace rules for file names and applies them to every file
' under a chosen folder, including subfolders. Load turns strings from API.getAssemblySettings
' back into rules, and closing passes each rule to API.addSetting as "original|replacement" text.
' Scan checks the folder and rule list, resets the two counters, and lets ScanFiles apply the
' rules in list order to each file name before reporting the totals.
Imports System_Ninja

Public Class FileRenamer
    ''' <summary>
    ''' Counts for one scan. btnScan_Click sets both to zero before each scan, and ScanFiles adds to
    ''' them.
    ''' </summary>
    Dim files_renamed As Integer
    Dim files_failed As Integer
    Private Sub FileRenamer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If (lbStrings.Items.Count > 0) Then
            For Each item As ListViewItem In lbStrings.Items
                ' The bar joins the two parts of a rule. ValidString rejects characters from
                ' GetInvalidFileNameChars, which on Windows include the bar, so Load can split at
                ' the first bar.
                API.addSetting(item.SubItems(0).Text & "|" & item.SubItems(1).Text)
            Next
        End If
        lbStrings.Items.Clear()
    End Sub
    Private Sub FileRenamer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The two text boxes start with translated placeholder text, which the click handlers
        ' below clear.
        lbStrings.Columns(0).Text = get_string("Original String")
        lbStrings.Columns(1).Text = get_string("Replacement String")
        txtOriginalString.Text = get_string("Replace")
        txtNewString.Text = get_string("this")
        API.translate_form(Me)
        For Each setting As String In API.getAssemblySettings()
            ' Splits at the first bar. For "ab|cd", IndexOf gives 2, the first part is "ab", and
            ' removing "ab|" leaves "cd".
            Dim rule() As String = New String() {setting.Substring(0, setting.IndexOf("|")), setting.Replace(setting.Substring(0, setting.IndexOf("|") + 1), "")}
            lbStrings.Items.Add(New ListViewItem(rule))
        Next
    End Sub
    Private Function get_string(ByVal oldString As String) As String
        Return API.translate_string(oldString)
    End Function

    Private Sub btnAddRule_Click(sender As Object, e As EventArgs) Handles btnAddRule.Click
        ' An empty box passes this check, because ValidString finds no characters to reject.
        If (Not ValidString(txtOriginalString.Text) Or Not ValidString(txtNewString.Text)) Then
            MessageBox.Show(get_string("Your replacement rule contains invalid characters."))
        Else
            For Each item As ListViewItem In lbStrings.Items
                ' A rule counts as a duplicate only when both parts match, so one original may
                ' have several replacements.
                If (item.SubItems(0).Text = txtOriginalString.Text And item.SubItems(1).Text = txtNewString.Text) Then
                    MessageBox.Show(get_string("A matching replacement rule already exists."))
                    Exit Sub
                End If
            Next
            lbStrings.Items.Add(New ListViewItem({txtOriginalString.Text, txtNewString.Text}))
        End If
    End Sub

    Private Sub btnScan_Click(sender As Object, e As EventArgs) Handles btnScan.Click
        If (IO.Directory.Exists(txtPath.Text) = False) Then
            MessageBox.Show(get_string("You must select a valid directory"))
        Else
            If (lbStrings.Items.Count < 1) Then
                MessageBox.Show(get_string("Please create a replacement rule."))
            Else
                files_renamed = 0
                files_failed = 0
                ' The pattern "*.*" lists every file in each folder.
                ScanFiles(txtPath.Text, "*.*")
                ' This counts renames, not files. For "a_b.txt" with rules a→x and b→y, the file
                ' is renamed twice, and the count rises by 2.
                MessageBox.Show(files_renamed & " " & get_string("files were renamed."))
                If (files_failed > 0) Then
                    MessageBox.Show(files_failed & " " & get_string("files could not be renamed."))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Subfolders are handled before this folder's files. A rename that fails is counted and the
    ''' scan goes on; a folder that cannot be listed is skipped, and the parent folder carries on.
    ''' </summary>
    Private Sub ScanFiles(rootFolder As String, searchPattern As String)
        Try
            For Each subdirectory As String In IO.Directory.GetDirectories(rootFolder)
                ScanFiles(subdirectory, searchPattern)
            Next
            For Each file As String In IO.Directory.GetFiles(rootFolder, searchPattern)
                For Each item As ListViewItem In lbStrings.Items
                    ' An empty original would match every name, and Replace cannot replace it.
                    If (item.SubItems(0).Text <> "" And IO.Path.GetFileName(file).Contains(item.SubItems(0).Text) = True) Then
                        ' Replace changes every occurrence, and the extension too: "aa.txt" under
                        ' rule a→b becomes "bb.txt".
                        Dim newFileName As String = IO.Path.GetFileName(file).Replace(item.SubItems(0).Text, item.SubItems(1).Text)
                        Try
                            ' RenameFile takes a bare name, so the file stays in its folder.
                            My.Computer.FileSystem.RenameFile(file, newFileName)
                        Catch ex As Exception
                            ' For example, a file of the new name already exists. The next rule
                            ' works on the file as it is.
                            files_failed += 1
                            Continue For
                        End Try
                        ' The next rule works on the renamed file.
                        file = IO.Path.Combine(IO.Path.GetDirectoryName(file), newFileName)
                        files_renamed += 1
                        ' Lets the form handle pending messages between renames during a long
                        ' scan.
                        Application.DoEvents()
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Function ValidString(str As String) As Boolean
        ' An empty string skips the loop and is valid.
        For Each invalidChar As Char In str
            If (IO.Path.GetInvalidFileNameChars().Contains(invalidChar)) Then
                Return False
            End If
        Next
        Return True
    End Function
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim Fb As New FolderBrowserDialog
        Fb.ShowNewFolderButton = False
        If Fb.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = Fb.SelectedPath
        End If
    End Sub
    Private Sub txtOriginalString_Click(sender As Object, e As EventArgs) Handles txtOriginalString.Click
        ' Clears the box only while it still shows the placeholder, so a rule the user typed is
        ' kept.
        If (txtOriginalString.Text = get_string("Replace")) Then
            txtOriginalString.Text = ""
        End If
    End Sub
    Private Sub txtNewString_Click(sender As Object, e As EventArgs) Handles txtNewString.Click
        If (txtNewString.Text = get_string("this")) Then
            txtNewString.Text = ""
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        For Each item As ListViewItem In lbStrings.Items
            If (item.Selected = True) Then
                item.Remove()
            End If
        Next
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Remove is enabled only when at least one rule is selected.
        If (lbStrings.SelectedItems.Count > 0) Then
            RemoveToolStripMenuItem.Enabled = True
        Else
            RemoveToolStripMenuItem.Enabled = False
        End If
    End Sub
End Class
