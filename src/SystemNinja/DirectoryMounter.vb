Imports System.IO
''' <summary>
''' Encapsulates a directory path and provides access to user directories along paths within the Documents and Settings and Users directories
''' </summary>
''' <remarks></remarks>
Public Class DirectoryMounter
    Dim root_alias As String
    Dim user_data_directory As String
    Dim user_names As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Set when the directory is missing, holds neither a Users nor a Documents and Settings folder,
    ''' or construction throws; read through InitializedCorrectly.
    ''' </summary>
    Dim serious_error_occured As Boolean = False
    ''' <summary>
    ''' Creates the data structure.
    ''' </summary>
    ''' <param name="directory"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal directory As String)
        Try
            If IO.Directory.Exists(directory) Then
                root_alias = directory
                ' Trailing backslashes are removed so later joins with "\" do not double it; "D:\"
                ' becomes "D:".
                If root_alias.EndsWith("\") Then root_alias = root_alias.TrimEnd("\"c)
            Else
                serious_error_occured = True
                Exit Sub
            End If
            ' Users is checked first, so a drive holding both folders is treated as the Users
            ' layout.
            If IO.Directory.Exists(root_alias + "\Users") Then
                user_data_directory = "Users"    'The nomenclature for the data directory that windows uses may be different depending on the version of windows
            ElseIf IO.Directory.Exists(root_alias + "\Documents and Settings") Then
                user_data_directory = "Documents and Settings"
            Else
                serious_error_occured = True
                Exit Sub
            End If
            'Get a collection of user names so that the subdirectory paths can be returned
            For Each user_path As String In IO.Directory.GetDirectories(root_alias + "\" + user_data_directory)
                ' Keeps only the last path segment, for example "D:\Users\Public" gives "Public".
                user_names.Add(Path.GetFileName(user_path))
            Next
        Catch ex As Exception
            API.write_error(ex)
            serious_error_occured = True
        End Try
    End Sub
    ''' <summary>
    ''' Possibly Documents and Settings and/or Users data structures do not exist. The object is not initialized correctly.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property InitializedCorrectly() As Boolean
        Get
            If serious_error_occured = True Then Return False Else Return True
        End Get
    End Property
    ''' <summary>
    ''' Gets a collection of directories where the path provided in the argument exists.
    ''' </summary>
    ''' <param name="path_ending"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BuildPath(ByVal path_ending As String) As List(Of String)
        Try
            Dim path_collection As New List(Of String)
            For Each user_name As String In user_names
                ' path_ending is appended straight after the user name, so it needs a leading
                ' backslash. For example, "\%AppData%\Temp" under "D:\Users\Public" becomes
                ' "D:\Users\Public\AppData\Roaming\Temp" on the Users layout.
                Dim current_try As String = root_alias + "\" + user_data_directory + "\" + user_name + resolve_path_variables(path_ending)
                ' Only existing directories are returned, and each path appears once.
                If Directory.Exists(current_try) = True And path_collection.Contains(current_try) = False Then path_collection.Add(current_try)
            Next
            Return path_collection
        Catch ex As Exception
            ' Errors give an empty list rather than propagating.
            routines_UI_extensions.write_error(ex)
            Return New List(Of String)
        End Try
    End Function
    ''' <summary>
    ''' Runs an index for several common path variables to account for directory structure differences that occur between versions of the Windows operating system.
    ''' </summary>
    ''' <param name="variable"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function resolve_path_variables(ByVal variable As String) As String
        'Note: accounts for systems from Windows 2000 Professional up to Windows 7
        Dim win7 As Boolean
        ' Only a "C:" root is judged by the running OS (major version above 5 means the AppData
        ' layout). Any other root is judged by whether "Documents and Settings" exists on it.
        If root_alias = "C:" Then
            If Environment.OSVersion.Version.Major > 5 Then win7 = True Else win7 = False
        Else
            If IO.Directory.Exists(root_alias + "\Documents and Settings") = True Then
                win7 = False
            Else
                win7 = True
            End If
        End If
        If win7 = True Then
            variable = variable.Replace("%LocalAppData%", "AppData\Local")
            variable = variable.Replace("%AppData%", "AppData\Roaming")
        Else
            variable = variable.Replace("%LocalAppData%", "Local Settings")
            variable = variable.Replace("%AppData%", "Application Data")
        End If
        Return variable
    End Function
End Class
