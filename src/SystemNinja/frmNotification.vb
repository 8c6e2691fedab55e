''' <summary>
''' A small borderless window that shows its message for a moment and then closes itself.
''' </summary>
Public Class frmNotification
    Inherits Form

    Private WithEvents close_timer As New Timer With {.Interval = 2000}

    Public Sub New(ByVal message As String)
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        BackColor = Color.FromArgb(64, 64, 64)
        Controls.Add(New Label With {.Text = message, .AutoSize = True, .ForeColor = Color.White, .Padding = New Padding(12)})
        close_timer.Start()
    End Sub

    Private Sub close_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles close_timer.Tick
        close_timer.Stop()
        Close()
    End Sub
End Class
