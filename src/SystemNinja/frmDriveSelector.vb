' Lists each logical drive in a checkable list view, with its small shell icon fetched through
' SHGetFileInfo, and checks C:\ by default. Images are appended to ImageList1 while nIndex counts
' up in step, so each item's icon index matches the image added in the same pass. If exactly one
' drive exists and it is checked, the form closes during Load; otherwise btnExit closes it.
Imports System.Runtime.InteropServices
Public Class frmDriveSelector

    Private Sub frmDriveSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbDrives.Items.Clear()
        lbDrives.Columns.Clear()
        ' The column is 90% of the list width, so a 200-pixel list gets a 180-pixel column.
        lbDrives.Columns.Add(get_string("Select the drives you wish to scan.", ""), CInt(lbDrives.Width * 0.9), HorizontalAlignment.Left)
        Me.Text = get_string("Scan For Junk", "")
        ' Get a string array of the drive names.
        For Each s As String In System.IO.Directory.GetLogicalDrives()
            ' Go ahead and append.
            Dim shinfo As New SHFILEINFO()
            lbDrives.SmallImageList = ImageList1
            lbDrives.LargeImageList = ImageList1
            ' Pre-sizes the strings to the fixed 260 and 80 character buffers that the structure
            ' marshals.
            shinfo.szDisplayName = New [String](ChrW(0), 260)
            shinfo.szTypeName = New [String](ChrW(0), 80)
            ' A 16x16 icon, to match ImageList1.
            SHGetFileInfo(s, 0, shinfo, Marshal.SizeOf(shinfo), SHGFI_ICON Or SHGFI_SMALLICON)
            ImageList1.Images.Add(System.Drawing.Icon.FromHandle(shinfo.hIcon))
            ' nIndex starts at 0 and rises once per drive, so the third drive gets image index 2.
            lbDrives.Items.Add(s, nIndex)
            nIndex += 1
        Next

        ' Now set one checked already by default
        For Each lvITM As ListViewItem In lbDrives.Items
            ' This is an exact text match, so only the drive string "C:\" is checked.
            If lvITM.SubItems(0).Text = "C:\" Then
                ' Add the check.
                lvITM.Checked = True
                ' Load a big partition by default!!!!!!!!!
            End If
        Next
        If lbDrives.Items.Count = 1 And lbDrives.CheckedItems.Count = 1 Then
            Me.Close()
        End If
        btnExit.[Select]()
    End Sub

    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" ( _
    ByVal pszPath As String, ByVal dwFileAttributes As Integer, _
    ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, _
    ByVal uFlags As Integer) As IntPtr

    Private Const SHGFI_ICON As Integer = &H100
    Private Const SHGFI_SMALLICON As Integer = &H1
    Private Const SHGFI_LARGEICON As Integer = &H0

    Private Structure SHFILEINFO
        Public hIcon As IntPtr ' : Handle to the icon that represents the file. 
        Public iIcon As Integer ' : Index of the icon. 
        Public dwAttributes As Integer
        ''' <summary>
        ''' ByValTStr with SizeConst marshals these as fixed inline character arrays.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> _
        Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> _
        Public szTypeName As String
    End Structure

    Private nIndex As Object = 0

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
