Public Class frmDeletionWarning
    ''' <summary>
    ''' Starts True, so closing the window without either button still means continue.
    ''' </summary>
    Friend continue_removal As Boolean = True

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
        ' Continue Removal gets focus, so Enter confirms.
        Me.btnRemove.Select()
    End Sub
End Class
