''' <summary>
''' About dialog that the user can drag by a panel. It shows a credits page in an embedded browser
''' and opens a support page in the default browser. The three mouse handlers on the panel share the
''' drag flag and the saved cursor offset: a press records the offset, each move repositions the
''' form, and a release stops the drag.
''' </summary>
Public Class frmAbout
    Dim doDrag As Boolean
    Dim x, y As Integer

    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseDown
        doDrag = True
        ' The offset keeps the grabbed point under the cursor. For example, with the cursor at X
        ' 500 and the form's Left at 420, x is 80, so moving the cursor to 600 sets Left to 520.
        x = Cursor.Position.X - Me.Left
        y = Cursor.Position.Y - Me.Top
    End Sub
    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseMove
        If doDrag Then
            Me.Top = Cursor.Position.Y - y
            Me.Left = Cursor.Position.X - x
        End If
    End Sub
    Private Sub Panel2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseUp
        doDrag = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the close button focus when the dialog opens.
        Me.btnClose.Select()
        ' The credits file in the folder held by aPath is preferred, and the remote page is loaded
        ' only when that file does not exist.
        If My.Computer.FileSystem.FileExists(routines_UI_extensions.aPath & "\credits.html") Then
            CreditsBrowser.Navigate(routines_UI_extensions.aPath & "\credits.html")
        Else
            CreditsBrowser.Navigate("http://content.example/updates/systemninja/credits.html")
        End If

    End Sub

    Private Sub btnSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupport.Click
        System.Diagnostics.Process.Start("http://forum.example/forum")
    End Sub
End Class
