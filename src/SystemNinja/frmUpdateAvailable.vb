' Update notice that slides into the bottom-right corner of the primary screen, then either runs a
' downloaded setup file or opens the download page.
Imports DevComponents.DotNetBar

Public Class frmUpdateAvailable

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            ' Setup runs only when unins000.exe is in the application directory and setup-pro.exe
            ' is in temp; the form stays open then, while both browser paths close it.
            If IO.File.Exists(routines_UI_extensions.ApplicationDirectory & "\unins000.exe") Then
                If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe") Then
                    Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe")
                Else
                    Process.Start("https://downloads.example/club/download-hub/")
                    Me.Close()
                End If
            Else
                Process.Start("https://downloads.example/club/download-hub/")
                Me.Close()
            End If

        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()

        Try
            ' Declining deletes any setup-pro.exe left in temp; failures are logged rather than
            ' shown.
            If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe") Then IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\setup-pro.exe")
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub

    Private Sub frmUpdateAvailable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StyleManager.ChangeStyle(UI.StyleManager1.ManagerStyle, Color.DarkGray)
        ' Made visible before the loop so each step of the slide can be seen.
        Me.Visible = True

        Dim x As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height

        ' Moves left one pixel per step; a 1920-wide work area and 400-wide form take 400 steps,
        ' ending at x=1520.
        While x <> Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            x -= 1
            Me.Location = New Point(x, y)
        End While
    End Sub

    Private Sub frmUpdateAvailable_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
End Class
