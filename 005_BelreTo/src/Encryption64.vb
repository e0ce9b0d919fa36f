Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Encrypts and decrypts UTF-8 text as Base64 using DES. Each call turns the first eight characters
''' of the caller's key text into the DES key and stores it in the shared key field. It then streams
''' the data through a CryptoStream with a fixed IV.
''' </summary>
Public Class Encryption64
    Private key As Byte() = New Byte() {}
    ''' <summary>
    ''' The same IV is used by every call, so identical text and key text always give the same
    ''' Base64 output.
    ''' </summary>
    Private IV As Byte() = {86, 205, 120, 144, 171, 52, 18, 239}

    Public Function DecryptFromBase64String(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As [String]
        Dim inputByteArray As Byte() = New Byte(stringToDecrypt.Length) {}

        Try
            ' DES needs exactly 8 key bytes, so key text shorter than 8 characters, or whose first
            ' 8 characters encode to more UTF-8 bytes, makes CreateDecryptor throw.
            key = System.Text.Encoding.UTF8.GetBytes(Left(sEncryptionKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock processes the last block and removes its padding; without it the
            ' tail of the plaintext never reaches ms.
            cs.FlushFinalBlock()
            Dim textEncoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return textEncoding.GetString(ms.ToArray())
        Catch ex As Exception
            ' On any failure the exception's message is returned in place of plaintext, as an
            ' ordinary string.
            Return ex.Message
        End Try
    End Function

    Public Function EncryptToBase64String(ByVal stringToEncrypt As String, ByVal SEncryptionKey As String) As String
        Try
            key = System.Text.Encoding.UTF8.GetBytes(Left(SEncryptionKey, 8))

            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(stringToEncrypt)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
End Class
