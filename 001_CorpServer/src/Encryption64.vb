Imports System.Security.Cryptography
Imports System.Text

Public Class Encryption64

    ' Global var for class

    Private key() As Byte = {}
    Private IV() As Byte = {&H56, &HCD, &H78, &H90, &HAB, &H34, &H12, &HEF}

    ''' <summary>
    ''' Reverses EncryptToBase64String: it Base64-decodes the input, DES-decrypts it with the key's
    ''' first eight UTF-8 bytes and the fixed IV, and returns UTF-8 text; on any failure it returns
    ''' the exception message, so callers cannot tell errors from plaintext.
    ''' </summary>
    Public Function DecryptFromBase64String(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String

        Dim inputByteArray(stringToDecrypt.Length) As Byte

        Try
            ' A key shorter than eight characters makes Substring throw, and the Catch turns that
            ' into a returned message.
            key = System.Text.Encoding.UTF8.GetBytes(sEncryptionKey.Substring(0, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock processes the last block and strips padding; without it the output
            ' would lose its final bytes.
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch e As Exception
            Return e.Message
        End Try

    End Function

    ''' <summary>
    ''' Uses the same key and IV rules as decryption; errors come back as message text, not as
    ''' Base64.
    ''' </summary>
    Public Function EncryptToBase64String(ByVal stringToEncrypt As String, ByVal SEncryptionKey As String) As String

        Try
            key = System.Text.Encoding.UTF8.GetBytes(SEncryptionKey.Substring(0, 8))
            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte
            inputByteArray = Encoding.UTF8.GetBytes(stringToEncrypt)
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray)
        Catch e As Exception
            Return e.Message
        End Try

    End Function

End Class
