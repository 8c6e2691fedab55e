' Holds the state a scan shares: detected file paths, browser codes to skip, mounted system drives
' and substring exclusions. The constructor copies the entries of UI.lbIgnore into the exclusions
' and adds fixed names, so it needs that list to be readable when it runs. In folder-scan mode no
' browser is cleaned.
Imports System.Collections.Generic

Public Class CrossThreadData
    Dim browsers_to_skip As New List(Of String)
    Dim global_file_list As New List(Of String)
    Dim exclusion_list As New List(Of String)
    Dim mounted_system_drives As New List(Of String)
    Dim folder_scan_mode As Boolean = False

    Public Sub New(ByVal mounted_drives As List(Of String), _folder_scan_mode as boolean)
        ' Keeps the caller's list reference, so GetMountedSystemDrives returns that same list
        ' object.
        mounted_system_drives = mounted_drives
        folder_scan_mode = _folder_scan_mode

        For Each item As String In UI.lbIgnore.Items
            exclusion_list.Add(item)
        Next

        exclusion_list.Add("C:\Users\" & Environment.UserName & "\AppData\Local\Microsoft\Windows\History\desktop.ini")
        exclusion_list.Add("update-config.json")
        exclusion_list.Add("CleanSync.exe.log")
        exclusion_list.Add("System Ninja.exe.log")
    End Sub

    Public Sub add_file(ByVal path As String)
        global_file_list.Add(path)
    End Sub

    Public Function GetAllDetectedFiles() As List(Of String)
        ' Returns the live list, so callers see later additions.
        Return global_file_list
    End Function

    Public Function FileAlreadyDetected(ByVal path As String) As Boolean
        ' Exact, case-sensitive match by linear scan.
        If global_file_list.Contains(path) Then
            FileAlreadyDetected = True
        Else
            FileAlreadyDetected = False
        End If
    End Function

    Public Sub add_browser_to_skip(ByVal browser As String)
        browsers_to_skip.Add(browser)
    End Sub

    Public Function CleanBrowser(ByVal browser_code As String) As Boolean
        ' Folder-scan mode wins over the skip list.
        If folder_scan_mode = True Then Return False
        If browsers_to_skip.Contains(browser_code) Then Return False
        Return True
    End Function

    Public Function GetMountedSystemDrives() As List(Of String)
        Return mounted_system_drives
    End Function

    Public Function ExcludeItem(ByVal item As String) As Boolean
        For Each exclusion In exclusion_list
            If item.Contains(exclusion) Then Return True
        Next

        Return False
    End Function

End Class
