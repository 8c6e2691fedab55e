' Lets the user pick a file and fills the form with its MD5, SHA-1, SHA-256 and CRC-32 checksums,
' its size in bytes and kilobytes, one attribute label and its access, creation and write times.
' The click handler stores the chosen path in a field and passes it to each helper in turn, and
' each helper reopens the file on its own. The three digests share one routine that picks the
' algorithm by name and renders the hash as lowercase hex. The CRC uses its own table-driven loop
' and returns an empty string on failure, while other errors reach the handler's message box.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class FileAnalyzr

    Dim path As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The cursor is restored at the end on every path, because exceptions inside the Try are
        ' caught rather than leaving the method.
        Me.Cursor = Cursors.WaitCursor

        Dim dialog As New OpenFileDialog
        dialog.Filter = "All Files| *.*"
        If dialog.ShowDialog() = DialogResult.OK Then

            Try
                txtPath.Text = dialog.FileName
                path = txtPath.Text
                txtMD5.Text = GetMD5(path)
                txtShA1.Text = GetSHA1(path)
                txtSHA256.Text = GetSHA256(path)
                txtCRC32.Text = GetCRC32(path)
                txtSize.Text = GetSize(path)
                txtSizeKB.Text = GetSizeKB(path)
                ' Only the first matching attribute is shown, with Hidden taking precedence over
                ' Read Only. A file with none of the three shows its attributes by name.
                If (File.GetAttributes(path) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                    txtAttribute.Text = "Hidden"
                ElseIf (File.GetAttributes(path) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    txtAttribute.Text = "Read Only"
                ElseIf (File.GetAttributes(path) And FileAttributes.Normal) = FileAttributes.Normal Then
                    txtAttribute.Text = "Normal"
                Else
                    ' For example, Archive, which Windows sets on most ordinary files.
                    txtAttribute.Text = File.GetAttributes(path).ToString()
                End If
                txtAccess.Text = IO.File.GetLastAccessTime(path)
                txtCreate.Text = IO.File.GetCreationTime(path)
                txtWritten.Text = IO.File.GetLastWriteTime(path)
            Catch ex As Exception
                ' For example, the file is locked by another process or cannot be read.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FileAnalyzr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        System_Ninja.API.translate_form(Me)

    End Sub


    ''' <summary>
    ''' Builds the same lowercase hex as PrintByteArray, two characters per byte, in a StringBuilder
    ''' sized up front.
    ''' </summary>
    Function ByteArrayToString(ByVal arrInput() As Byte) As String

        Dim strOutput As New System.Text.StringBuilder(arrInput.Length * 2)
        For i As Integer = 0 To arrInput.Length - 1

            strOutput.Append(arrInput(i).ToString("X2"))

        Next

        Return strOutput.ToString().ToLower()

    End Function
    Public Function GetCRC32(ByVal sFileName As String) As String
        Dim FS As FileStream = Nothing
        Dim iCRC As Integer
        Dim FCRC(0 To 256) As Integer
        Dim I As Integer, J As Integer, iLookup As Integer
        Dim sBuffer() As Byte
        Dim lSize As Integer
        Dim lBytesRead As Integer

        Try
            FS = New FileStream(sFileName, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)

            ' The register starts at all ones and is inverted before returning, as standard CRC-32
            ' requires.
            iCRC = &HFFFFFFFF
            sBuffer = New Byte(4096) {}
            lSize = 4096
            lBytesRead = FS.Read(sBuffer, 0, lSize)

            ' Builds the 256-entry lookup table for the reflected polynomial &HEDB88320, one entry
            ' per possible byte value.
            For I = 0 To 255
                iLookup = I
                For J = 8 To 1 Step -1
                    If iLookup And 1 Then
                        ' VB's \ keeps the sign of a negative Integer, so clearing bit 0, halving
                        ' and then masking off the sign bit gives a logical one-bit right shift.
                        ' For example, I = 1 becomes &HEDB88320 on the first pass.
                        iLookup = ((iLookup And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                        iLookup = iLookup Xor &HEDB88320
                    Else
                        iLookup = ((iLookup And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                    End If
                Next J
                FCRC(I) = iLookup
            Next I

            Do While (lBytesRead > 0)
                For I = 0 To lBytesRead - 1
                    ' The low byte of the running CRC XOR the data byte gives a table index from 0
                    ' to 255.
                    iLookup = (iCRC And &HFF) Xor sBuffer(I)
                    iCRC = ((iCRC And &HFFFFFF00) \ &H100) And &HFFFFFF  ' nasty shr 8 with vb :/
                    iCRC = iCRC Xor FCRC(iLookup)
                Next I
                lBytesRead = FS.Read(sBuffer, 0, lSize)
            Loop

            FS.Close()


            ' Hex drops leading zeros and uses uppercase, so the text can be shorter than eight
            ' digits and differ in case from the digests.
            Return Hex(Not (iCRC))
        Catch ex As Exception
            If FS IsNot Nothing Then FS.Close()
            ' Failing to open or read the file gives an empty string, so the CRC box stays blank
            ' and no message appears.
            Return ""
        End Try
    End Function

    Function GetSize(filename As String) As Double
        Return New IO.FileInfo(filename).Length

    End Function

    Function GetSizeKB(filename As String) As Double
        ' Not rounded; for example, 1536 bytes gives 1.5.
        Return New IO.FileInfo(filename).Length / 1024

    End Function

    Public Function hash_generator(hash_type As String, file_name As String)
        ' Late-bound, so one ComputeHash and Clear call serves whichever of the three algorithms
        ' was chosen.
        Dim hash_function
        If hash_type.ToLower = "md5" Then
            hash_function = MD5.Create
        ElseIf hash_type.ToLower = "sha1" Then
            hash_function = SHA1.Create
        ElseIf hash_type.ToLower = "sha256" Then
            hash_function = SHA256.Create
        Else
            MsgBox("Unknown type of hash : " & hash_type, MsgBoxStyle.Critical)
            ' GetMD5, GetSHA1 and GetSHA256 pass only known names, so they never reach this
            ' branch.
            Return False
        End If

        Dim fs As FileStream = System.IO.File.OpenRead(file_name)
        Dim result
        Try
            fs.Position = 0

            Dim hash As Byte() = hash_function.ComputeHash(fs)
            result = PrintByteArray(hash)
        Finally
            ' Released even when reading the file fails.
            fs.Close()
            hash_function.Clear()
        End Try

        Return result

    End Function

    Public Function PrintByteArray(ByVal array() As Byte)
        Dim hex_value As String = ""
        Dim i As Integer
        For i = 0 To array.Length - 1
            ' X2 pads each byte to two digits, so 10 becomes "0A" and later "0a", and a 16-byte
            ' MD5 gives 32 characters.
            hex_value += array(i).ToString("X2")
        Next i
        Return hex_value.ToLower

    End Function
    Public Function GetMD5(file_name As String)
        Return hash_generator("md5", file_name)

    End Function
    Public Function GetSHA1(file_name As String)
        Return hash_generator("sha1", file_name)

    End Function
    Public Function GetSHA256(file_name As String)
        Return hash_generator("sha256", file_name)

    End Function


End Class
