Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Friend Class FileUtils

    ''' <summary>
    ''' Создание промежуточного директория
    ''' </summary>
    Friend Shared Function GetTemporaryDirectory() As String
        ' Retries with a new random name under the system temp path until the path does not exist,
        ' then creates it. CleanupDir removes it with its contents.
        Do
            Dim tempDirectory As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            If Directory.Exists(tempDirectory) Then
                Continue Do
            End If
            Directory.CreateDirectory(tempDirectory)

            Return tempDirectory
        Loop
    End Function

    ''' <summary>
    ''' расшифровка полученного файла
    ''' </summary>
    Friend Shared Sub SimpleDecrypt(encryptionKey As String, input As String, output As String)
        Try
            ' The whole input file is read as text and must be Base64, or a FormatException ends
            ' up in the Catch.
            Dim encrypted As Byte() = System.Convert.FromBase64String(File.ReadAllText(input))
            Dim myMD5 As New MD5CryptoServiceProvider()

            ' MD5 of the UTF-8 key bytes gives 16 bytes, which TripleDES accepts as a two-part
            ' key. The same passphrase always gives the same key.
            Dim key As Byte() = myMD5.ComputeHash(Encoding.UTF8.GetBytes(encryptionKey))
            myMD5.Clear()

            Dim myTripleDES As New TripleDESCryptoServiceProvider()
            With myTripleDES
                .Key = key
                ' ECB needs no IV, and TransformFinalBlock strips the PKCS7 padding. A wrong key
                ' usually shows up as a padding error.
                .Mode = CipherMode.ECB
                .Padding = PaddingMode.PKCS7
            End With
            Dim myDESDecrypt As ICryptoTransform = myTripleDES.CreateDecryptor()
            Dim decrypted As Byte() = myDESDecrypt.TransformFinalBlock(encrypted, 0, encrypted.Length)
            myTripleDES.Clear()

            ' Any existing output file is overwritten.
            File.WriteAllBytes(output, decrypted)
        Catch ex As Exception
            ' Base64, crypto and IO failures all become one InvalidOperationException that keeps
            ' only the original message text.
            Throw New InvalidOperationException("Ошибка декодирования файла: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Удаление полученного файла
    ''' </summary>
    ''' <param name="path">путь</param>
    Friend Shared Sub CleanupFile(path As String)
        ' A null or empty path, or a file that is already gone, is a no-op.
        If String.IsNullOrEmpty(path) Then Exit Sub
        If File.Exists(path) Then File.Delete(path)
    End Sub

    ''' <summary>
    ''' Удаление полученной папки
    ''' </summary>
    ''' <param name="path">путь</param>
    Friend Shared Sub CleanupDir(path As String)
        If String.IsNullOrEmpty(path) Then Exit Sub
        ' Deletes recursively, including every file and subdirectory.
        If Directory.Exists(path) Then Directory.Delete(path, True)
    End Sub
End Class
