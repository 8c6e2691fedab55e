''' <summary>
''' Debug window that records, once its Load event has run, that it has been shown.
''' </summary>
Public Class DebugConsole

    Dim is_shown As Boolean = False

    Private Sub DebugConsole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        is_shown = True
    End Sub

    Public ReadOnly Property IsShown() As Boolean
        Get
            Return is_shown
        End Get
    End Property
End Class
