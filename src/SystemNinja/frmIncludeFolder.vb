' Collects one folder to include in the scan and adds it to UI.lbInclude as an encoded text entry.
' The two mode buttons set whether the extension filter and recurse box can be used. Create checks
' the path, builds the entry, resets the fields and closes the form, while Browse only fills the
' path box.
Imports DevComponents.DotNetBar

Public Class frmIncludeFolder

    Private Sub btnRecurseFiles_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecurseFiles.CheckedChanged
        If btnRecurseFiles.Checked = True Then
            txtExtension.Enabled = True
            lblExt.Enabled = True
            boxRecurse.Enabled = True
        End If
    End Sub

    Private Sub btnEntireFolder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEntireFolder.CheckedChanged
        If btnEntireFolder.Checked = True Then
            txtExtension.Enabled = False
            lblExt.Enabled = False
            boxRecurse.Enabled = False
        End If
    End Sub

    Private Sub btnCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If txtDrive.Text = "" Or IO.Directory.Exists(txtDrive.Text) = False Then
            MessageBoxEx.Show(routines_language.get_string("You must enter a valid path. The scan inclusion was not added.", ""), routines_language.get_string("Invalid data error", ""))
            Exit Sub
        Else
            ' An entry for a whole folder has no fields after the path. A filtered entry adds the
            ' extension and an optional flag, for example C:\Temp with *.log and recurse becomes
            ' "[DIR] C:\Temp|*.log|RECURSE".
            If btnEntireFolder.Checked = True Then
                UI.lbInclude.Items.Add("[DIR] " + txtDrive.Text)
            Else
                If boxRecurse.Checked = True Then
                    UI.lbInclude.Items.Add("[DIR] " + txtDrive.Text + "|" + txtExtension.Text + "|RECURSE")
                Else
                    UI.lbInclude.Items.Add("[DIR] " + txtDrive.Text + "|" + txtExtension.Text)
                End If
            End If
            txtDrive.Text = ""
            txtExtension.Text = "*.*"
            ' If this button was unchecked, setting it runs btnEntireFolder_CheckedChanged, which
            ' disables the filter controls again before the form is next shown.
            btnEntireFolder.Checked = True
            Me.Close()
        End If
    End Sub

    Private Sub btnBrowseDrive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseDrive.Click
        Dim fb As New FolderBrowserDialog
        fb.ShowNewFolderButton = False
        fb.Description = routines_language.get_string("Please select the directory that you want System Ninja to clean.", "")
        If fb.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDrive.Text = fb.SelectedPath
        End If
    End Sub

End Class
