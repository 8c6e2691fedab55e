' Settings form for an ignore list of paths (lbIgnore), the visual style, a debug flag, the
' interface language and a license key. Paths reach the list from file and folder pickers or from
' preset buttons that build per-user folder paths, and nothing checks for duplicates. Load copies
' the shared style manager's current style into cboStyle, and changing the combo writes the style
' back. Closing compares the chosen language with the previous one and either closes, translates
' in place, or restarts the application.
Imports System_Ninja.routines_UI_extensions
Imports DevComponents.DotNetBar
Imports System_Ninja.routines_language
Imports System_Ninja.routines_premium

Public Class frmSettings

    Private customext As String
    Private config As String
    Private w As IO.StreamWriter
    Private doDrag As Boolean
    Private x, y As Integer

    Private Sub btnClear_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnClear.Click
        lbIgnore.Items.Clear()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btnRemove.Click

        Cursor = Cursors.WaitCursor

        ' Remove takes SelectedItem, so only one selected entry goes per click even when several
        ' are selected.
        If lbIgnore.SelectedItems.Count <> 0 Then
            lbIgnore.Items.Remove(lbIgnore.SelectedItem)
        End If

        Cursor = Cursors.Default


    End Sub
    Private Sub frmSettings_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Me.Load


        ' Styles other than these three leave the combo text as it was. The display strings must
        ' match the ones tested when the selection changes.
        If UI.StyleManager1.ManagerStyle = eStyle.Office2010Black Then 'style
            cboStyle.Text = "Office 2010 Black"
        ElseIf UI.StyleManager1.ManagerStyle = eStyle.Office2007Black Then
            cboStyle.Text = "Office 2007 Black"
        ElseIf UI.StyleManager1.ManagerStyle = eStyle.Office2007VistaGlass Then
            cboStyle.Text = "Office 2007 Vista"
        End If

    End Sub


    Private Sub cboStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStyle.SelectedIndexChanged
        Try

            ' Text that matches none of the three strings leaves the style unchanged, and any
            ' exception from setting it is discarded.
            If cboStyle.Text = "Office 2010 Black" Then
                UI.StyleManager1.ManagerStyle = eStyle.Office2010Black
            ElseIf cboStyle.Text = "Office 2007 Black" Then
                UI.StyleManager1.ManagerStyle = eStyle.Office2007Black
            ElseIf cboStyle.Text = "Office 2007 Vista" Then
                UI.StyleManager1.ManagerStyle = eStyle.Office2007VistaGlass
            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAdd.Click


        Cursor = Cursors.WaitCursor

        Dim fileBox As New OpenFileDialog
        fileBox.Filter = "All Files| *.*"

        If fileBox.ShowDialog = DialogResult.OK Then
            On Error Resume Next
            lbIgnore.Items.Add(fileBox.FileName)
        End If

        Cursor = Cursors.Default


    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles btnAddFolder.Click


        Cursor = Cursors.WaitCursor

        Dim folderBox As New FolderBrowserDialog


        ' Cancelling the dialog adds nothing, and the chosen path is added as returned, with no
        ' trailing backslash.
        If folderBox.ShowDialog = DialogResult.OK Then

            lbIgnore.Items.Add(folderBox.SelectedPath)

        End If

        Cursor = Cursors.Default

    End Sub


    Private Sub ButtonItem1_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ButtonItem1.Click

        ' The path is built by string concatenation under the local application data folder and
        ' ends with a backslash.
        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Google\Chrome\")

    End Sub

    Private Sub FirefoxDirs_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles FirefoxDirs.Click

        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla\Firefox\")

    End Sub

    Private Sub IEIgnore_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles IEIgnore.Click

        ' Each click adds all three special folders again, so repeated clicks leave duplicate
        ' entries.
        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.History))
        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))

    End Sub

    Private Sub OperaIgnore_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles OperaIgnore.Click

        lbIgnore.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Opera\")

    End Sub

    Private Sub boxDebug_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxDebug.CheckedChanged
        ' The shared flag follows the checkbox at once rather than when the form closes.
        If boxDebug.Checked = True Then
            debug_mode = True
        Else
            debug_mode = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' The previous language is kept so a change can be detected. For example, a change from
        ' "English" to another language runs translate_strings and closes. A change from any other
        ' language shows a restart notice and calls reboot_app. The same language just closes.
        Dim old_language As String = language


        language = cboLanguage.Text

        If old_language = language Then
            Me.Close()
        Else
            If old_language = "English" Then
                translate_strings()
                Me.Close()
            Else
                MessageBoxEx.Show(get_string("Your changes will take effect when System Ninja is restarted."))
                UI.reboot_app()
                Me.Close()
            End If
        End If

    End Sub

    Private Sub txtLicense_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLicense.TextChanged
        ' The register button is enabled only at exactly 24 characters, so 23 or 25 characters
        ' disable it.
        If txtLicense.Text.Length = 24 Then
            btnRegister.Enabled = True
        Else
            btnRegister.Enabled = False
        End If
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        ' On success the box stays disabled. On failure the message written into the box fires
        ' TextChanged, which sets the button state again from the message's length.
        txtLicense.Enabled = False
        If check_product_key(txtLicense.Text) = True Then
            Label9.Text = get_string("Product registered successfully.")
        Else
            txtLicense.Enabled = True
            txtLicense.Text = get_string("Your key was not accepted.")
        End If

    End Sub
End Class
