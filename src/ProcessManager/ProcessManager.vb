' Shows the running processes in a list view that one long loop keeps up to date, and lets the
' user end, force-quit or kill processes by name, open a program's folder or save the list. The
' timer's first tick starts the loop, which runs on the UI thread and calls Application.DoEvents
' so that clicks and the form closing are handled while it runs. The loop and the end-process
' handlers share running_id and the list rows: clearing both makes the next pass list every
' process again.
Imports DevComponents.DotNetBar
Imports System.IO
Imports System.Threading
Imports System_Ninja.API

Public Class ProcessManager
    ''' <summary>
    ''' Holds the column texts for the next new row and is refilled for each process; only indexes 0
    ''' to 3 are filled.
    ''' </summary>
    Dim prc(4) As String
    Dim itm As ListViewItem
    ''' <summary>
    ''' Set by FormClosing; it is the only way the refresh loop in Timer1_Tick ends.
    ''' </summary>
    Dim stoprun As Boolean = False
    ''' <summary>
    ''' PIDs already given a row. A process is added only when its PID is missing here, so each
    ''' process is listed once until its PID is removed or the list is cleared.
    ''' </summary>
    Dim running_id As New List(Of Integer)

    Private Sub ProcessManager_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        stoprun = True
    End Sub

    Private Sub ProcessManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lvProcess.Columns.Clear()
        lvProcess.Columns.Add(translate_string("Process"), 185, HorizontalAlignment.Left)
        lvProcess.Columns.Add(translate_string("Program Path"), 200, HorizontalAlignment.Left)
        lvProcess.Columns.Add(translate_string("PID"), 44, HorizontalAlignment.Left)
        lvProcess.Columns.Add(translate_string("Memory"), 81, HorizontalAlignment.Left)

        translate_form(Me)
        btnEndProcess.Tooltip = translate_string(btnEndProcess.Tooltip)

        EndProcessToolStripMenuItem.Text = translate_string("End Process")
        ForceQuitToolStripMenuItem.Text = translate_string("Force Quit")
        OpenContainingFolderToolStripMenuItem.Text = translate_string("Open File Location")
        KillAllInstancesToolStripMenuItem.Text = translate_string("Kill all instances")
        ExportAsToolStripMenuItem.Text = translate_string("Save List to text file...")
    End Sub

    Private Sub btnEndProcess_Click(sender As Object, e As EventArgs) Handles btnEndProcess.Click
        ' With an empty list, 0 selected equals 0 items, so this alert is also shown when nothing
        ' is listed.
        If lvProcess.SelectedItems.Count = lvProcess.Items.Count Then
            display_tooltip_alert(translate_string("No. Ending all processes at the same time will cause Windows to experience a critical error."))
            Exit Sub
        End If
        For Each itm As ListViewItem In lvProcess.Items
            ' The PID is read back from the row's third column, so that column must keep holding a
            ' plain integer.
            Dim procid As Integer = itm.SubItems.Item(2).Text
            If itm.Selected = True Then
                Try
                    Process.GetProcessById(procid).Kill()
                Catch ex As Exception
                    MessageBoxEx.Show(translate_string("Could not kill process:") & " " & itm.Tag & ".exe - " & ex.Message)
                End Try
            End If

        Next
        If lvProcess.SelectedItems.Count > 0 Then
            ' Cleared once every selected row is handled. Clearing both the ID list and the rows
            ' makes the refresh loop rebuild the whole list on its next pass.
            running_id.Clear()
            lvProcess.Items.Clear()
        End If
    End Sub

    Private Sub lvProcess_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvProcess.ColumnClick
        sort_plugin_listview(lvProcess, e)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Switched off at once so the timer never starts a second loop; the Do loop below runs
        ' until the form closes.
        Timer1.Enabled = False
        ' Each new row gets exactly one image, either its icon or the fallback, so a row's
        ' ImageIndex stays equal to its image's position in ImageList1.
        Dim image_index As Integer = 0

        Do Until stoprun = True
            ' The end-process handlers clear every row, so their images are dropped too.
            If lvProcess.Items.Count = 0 Then
                ImageList1.Images.Clear()
                image_index = 0
            End If

            For Each proc As Process In Process.GetProcesses()
                Try
                    If Not running_id.Contains(proc.Id) Then

                        ' Recorded before the reads below. If reading MainModule fails, for
                        ' example when access is denied, the error is logged and the PID is never
                        ' tried again, so that process gets no row.
                        running_id.Add(proc.Id)

                        If proc.MainWindowTitle <> "" Then
                            prc(0) = proc.MainWindowTitle & " (" & proc.ProcessName & ".exe)"
                        Else
                            prc(0) = proc.ProcessName & ".exe"
                        End If

                        prc(1) = Process.GetProcessById(proc.Id).MainModule.FileName
                        prc(2) = proc.Id
                        ' Private memory in KiB. For example, 2,097,152 bytes gives 2048, which
                        ' FormatNumber then formats.
                        prc(3) = FormatNumber(proc.PrivateMemorySize64 / 1024) & " KiB"
                        itm = New ListViewItem(prc)

                        If proc.Responding = False Then
                            ' Processes under these store and system app paths are not marked red
                            ' even when they report not responding.
                            If Not ((prc(1).Contains("\WindowsApps\") Or prc(1).Contains("\SystemApps\") Or prc(1).Contains("\SystemSettings.exe") Or prc(1).Contains("\wwahost.exe"))) Then
                                itm.BackColor = Color.Red
                            End If
                        End If

                        itm.Tag = proc.ProcessName

                        Try
                            ImageList1.Images.Add(IconFromFilePath(prc(1)))
                        Catch ex As Exception
                            ' Used when the icon can't be read, including when IconFromFilePath
                            ' returns Nothing, so the image count still matches image_index.
                            ImageList1.Images.Add(My.Resources.applicationicon)
                        End Try

                        itm.ImageIndex = image_index

                        image_index += 1


                        lvProcess.Items.Add(itm)

                    End If

                Catch ex As Exception
                    write_error(ex)
                End Try

                ' Lets pending UI events run between processes, including the end-process clicks
                ' and FormClosing, since this loop never returns to the message loop on its own.
                Application.DoEvents()
                Threading.Thread.Sleep(10)

            Next

            ' Second pass over the existing rows: updates colour, memory and title, and removes
            ' rows whose process is gone.
            For Each lvitem As ListViewItem In lvProcess.Items
                Try
                    Dim proc As Process = Process.GetProcessById(lvitem.SubItems.Item(2).Text)

                    If proc.Responding = False Then
                        Dim itempath As String = lvitem.SubItems.Item(1).Text
                        If Not ((itempath.Contains("\WindowsApps\") Or itempath.Contains("\SystemApps\") Or itempath.Contains("\SystemSettings.exe") Or itempath.Contains("\wwahost.exe"))) Then
                            lvitem.BackColor = Color.Red
                        End If
                    Else
                        ' Resets the colour so that a process that responds again loses its red
                        ' marking.
                        lvitem.BackColor = Color.White
                    End If

                    lvitem.SubItems.Item(3).Text = FormatNumber(proc.PrivateMemorySize64 / 1024) & "KiB"

                    If proc.MainWindowTitle <> "" Then
                        lvitem.SubItems(0).Text = proc.MainWindowTitle & " (" & proc.ProcessName & ".exe)"
                    Else
                        lvitem.SubItems(0).Text = proc.ProcessName & ".exe"
                    End If

                    Application.DoEvents()

                    Threading.Thread.Sleep(10)
                Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidOperationException
                    ' The process has ended: it is gone (ArgumentException), or it exited while being
                    ' read (InvalidOperationException).
                    Try
                        lvitem.Remove()
                        ' The PID is taken from the exception text instead of the row. If the
                        ' message has no digits, or has too many for an Integer, this gives 0 and
                        ' nothing is removed from running_id.
                        Dim process_id As Integer = extract_numbers(ex.Message)
                        running_id.Remove(process_id)
                    Catch exx As Exception
                        write_error(exx)
                    End Try
                End Try

            Next

            Application.DoEvents()
            Threading.Thread.Sleep(20)

        Loop

    End Sub

    Private Function extract_numbers(str As String) As Integer
        Try
            Dim extractednumber As String = Nothing
            ' Joins every digit in the string in order, wherever it appears. For example, "a12b3"
            ' gives 123.
            For Each character As Char In str
                If Char.IsDigit(character) Then
                    extractednumber += character
                End If
            Next

            ' An empty result or an Integer overflow lands in the Catch and returns 0, so this
            ' function never throws.
            Return CInt(extractednumber)
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub txtManualKill_Click(sender As Object, e As EventArgs) Handles txtManualKill.Click
        ' Clears the translated placeholder text on the first click and switches to normal text
        ' colour.
        If txtManualKill.Text = translate_string("example.exe") Then
            txtManualKill.Text = ""
            txtManualKill.ForeColor = Color.Black
        End If
    End Sub

    Private Sub btnManualKill_Click(sender As Object, e As EventArgs) Handles btnManualKill.Click
        If txtManualKill.Text = "" Or txtManualKill.Text = translate_string("example.exe") Then
            txtManualKill.Text = ""
            txtManualKill.ForeColor = Color.Black
            Exit Sub
        End If

        Dim killed As Integer = 0
        ' GetProcessesByName takes the name without extension, so every ".exe" in the input is
        ' removed. With no match, the loop is skipped and the message reports 0.
        For Each proc As Process In Process.GetProcessesByName(txtManualKill.Text.Replace(".exe", ""))
            Try
                proc.Kill()
                killed += 1
            Catch ex As Exception
                MessageBoxEx.Show(translate_string("Could not kill process:") & " " & proc.ProcessName & ".exe - " & ex.Message)
            End Try

        Next
        MessageBoxEx.Show(killed.ToString & " " & translate_string("instances of") & " " & txtManualKill.Text.Replace(".exe", "") & translate_string(".exe were killed"))
    End Sub

    Private Sub mnuProcessManager_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mnuProcessManager.Opening
        ' Menu actions such as KillAllInstances read SelectedItems(0); the menu is active only
        ' when exactly one row is selected.
        If lvProcess.SelectedItems.Count = 1 Then
            mnuProcessManager.Enabled = True
            mnuProcessManager.Opacity = 100
        Else
            mnuProcessManager.Enabled = False
            mnuProcessManager.Opacity = 0
        End If
    End Sub

    Private Sub KillAllInstancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KillAllInstancesToolStripMenuItem.Click
        Dim killed As Integer = 0
        ' The row's Tag holds the bare process name; its text may carry the window title.
        For Each proc As Process In Process.GetProcessesByName(lvProcess.SelectedItems.Item(0).Tag)
            Try
                proc.Kill()
                killed += 1
            Catch ex As Exception
                MessageBoxEx.Show(translate_string("Could not kill process:") & " " & proc.ProcessName & ".exe - " & ex.Message)
            End Try
        Next
        MessageBoxEx.Show(killed.ToString & " " & translate_string("instances of") & " " & lvProcess.SelectedItems.Item(0).Tag & translate_string(".exe were killed"))
    End Sub

    Private Sub ForceQuitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForceQuitToolStripMenuItem.Click
        ' Force Quit reuses the button path, which calls Kill and keeps the guard against
        ' selecting every row.
        btnEndProcess.PerformClick()
    End Sub

    Private Sub EndProcessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EndProcessToolStripMenuItem.Click
        For Each itm As ListViewItem In lvProcess.Items
            Dim procid As Integer = itm.SubItems.Item(2).Text
            If itm.Selected = True Then
                Try
                    ' CloseMainWindow asks the program to close through its main window, unlike
                    ' Kill in btnEndProcess; Close then releases this Process handle.
                    Process.GetProcessById(procid).CloseMainWindow()
                    Process.GetProcessById(procid).Close()
                Catch ex As Exception
                    ' The process has already ended.
                    write_error(ex)
                End Try
                ' The IDs and rows are cleared after the first selected row, so the refresh loop
                ' rebuilds the list on its next pass.
                running_id.Clear()
                lvProcess.Items.Clear()
            End If
        Next
    End Sub

    Function IconFromFilePath(ByVal filePath As String) As Icon
        Dim result As System.Drawing.Icon = Nothing
        Try
            ' Any failure to read the icon is ignored and Nothing is returned. The caller then
            ' adds the fallback icon.
            result = System.Drawing.Icon.ExtractAssociatedIcon(filePath)
        Catch
        End Try
        Return result
    End Function

    Private Sub ExportAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportAsToolStripMenuItem.Click
        save_listview_to_log(lvProcess)
    End Sub

    Private Sub OpenContainingFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenContainingFolderToolStripMenuItem.Click
        Try
            For Each itm As ListViewItem In lvProcess.Items
                Dim pathtofile As String = itm.SubItems.Item(1).Text
                If itm.Selected = True Then
                    ' Starts the directory path, which the shell opens as a folder. A single Try
                    ' covers the whole loop, so the first failure stops any remaining selected
                    ' rows and shows the alert.
                    Process.Start(Path.GetDirectoryName(pathtofile))
                End If
            Next
        Catch ex As Exception
            write_error(ex)
            display_tooltip_alert(translate_string("The file or folder specified may no longer exist."))
        End Try
    End Sub
End Class
