Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Small helpers shared by the main program and its modules: process lookup, quiet file removal
''' and the AES text encryption the product key check is built on.
''' </summary>
Public Class UtilFunctions

    ''' <summary>
    ''' True when at least one process has this name, given without ".exe".
    ''' </summary>
    Public Function ProcessRunning(ByVal name As String) As Boolean
        Return Process.GetProcessesByName(name).Length > 0
    End Function

    ''' <summary>
    ''' Removes the file if it exists. A file that cannot be removed is left as it is.
    ''' </summary>
    Public Sub DeleteIfPermitted(ByVal path As String)
        Try
            If File.Exists(path) Then File.Delete(path)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts the text with AES under a key derived from the password (SHA-256 of it) and returns
    ''' the cipher text as Base64. The same input and password always give the same output.
    ''' </summary>
    Public Function AES_Encrypt(ByVal input As String, ByVal password As String) As String
        Using aes As Aes = Aes.Create(), sha As SHA256 = SHA256.Create()
            aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(password))
            aes.Mode = CipherMode.ECB
            aes.Padding = PaddingMode.PKCS7
            Dim plain As Byte() = Encoding.UTF8.GetBytes(input)
            Using encryptor As ICryptoTransform = aes.CreateEncryptor()
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
            End Using
        End Using
    End Function

End Class
