Public Class frmDeletionWarning
    ''' <summary>
    ''' Set back to False each time the window opens, so closing it without either button means
    ''' cancel.
    ''' </summary>
    Friend continue_removal As Boolean = False

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If boxDontShowAgain.Checked Then routines_UI_extensions.show_delete_file_confirmation = False
        Me.continue_removal = True
        Me.Close()
    End Sub

    Private Sub boxCancel_Click(sender As Object, e As EventArgs) Handles boxCancel.Click
        Me.continue_removal = False
        Me.Close()
    End Sub

    Private Sub frmDeletionWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.continue_removal = False
        ' Continue Removal gets focus, so Enter confirms.
        Me.btnRemove.Select()
    End Sub
End Class
