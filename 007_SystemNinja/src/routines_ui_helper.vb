Imports System.IO
Module routines_ui_helper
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
    Friend language As String
    Friend cumulative_file_size As Double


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
            UI.ToolTip1.Show(get_string("Log file saved!"), UI, 1500)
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
 
End Module
