Public Class StartupItem
    Dim item_name As String
    Dim run_type As String
    Dim item_data As String

''' <summary>
''' Values are kept as passed; only RunType and ItemData go through get_string.
''' </summary>
Public Sub new(ByVal _item_name As string , ByVal _run_type As string, ByVal _item_data As string)
    Me.item_name = _item_name
    Me.run_type = _run_type
    Me.item_data = _item_data
End Sub

Public ReadOnly Property ItemName As String
    Get
        Return item_name
    End Get
End Property

Public ReadOnly Property RunType As String
    Get
        Return get_string(run_type, "")
    End Get
End Property

Public ReadOnly Property ItemData As String
    Get
        Return get_string(item_data, "")
    End Get
End Property

''' <summary>
''' Computed from the item name on every read, not stored. A scheduled task is listed without its
''' folder, so it is first looked up by its full path ("at1.job" as "C:\Windows\Tasks\at1.job").
''' </summary>
Public ReadOnly Property ItemDetails As String
    Get
        If run_type = get_string("Scheduled Task", "") Then
            Dim task_details As String = GetDetails(If(item_name.EndsWith(".job"), "C:\Windows\Tasks\", "C:\Windows\System32\Tasks\") & item_name)
            If task_details <> get_string("Unknown Item.", "") Then Return task_details
        End If
        Return GetDetails(item_name)
    End Get
End Property

End Class
