' Declares the UI form's delegate signatures: callbacks that take a number, a list item with size
' text, a percentage, or nothing.
Partial Class UI
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Public Delegate Sub AddFile(num As Double)
    Public Delegate Sub AddItem(item As ListViewItem, file_size_string As String)
    Public Delegate Sub EndRoutine()
    Public Delegate Sub ExecuteScripts()
    Public Delegate Sub UpdateProgress(percentage As Integer)
End Class
