' Encrypts and decrypts strings with DES, using a key taken from a constant string and a fixed
' initialization vector, and exchanges results as Base64 text. The public pair wraps the private
' functions so callers never pass a key.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Security1
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''DES Encrption/Decryption Algorithm
    Public Shared Function encryptString(ByVal strtext As String) As String
        Return Encrypt(strtext, "YOUR_DES_KEY_HERE")
    End Function
    Public Shared Function decryptString(ByVal strtext As String) As String
        Return Decrypt(strtext, "YOUR_DES_KEY_HERE")
    End Function
    ''' <summary>
    ''' Text is UTF-8 encoded, DES-encrypted with the provider's default CBC mode and PKCS7 padding,
    ''' then Base64 encoded. A 5-byte input gives 8 cipher bytes (12 characters); an 8-byte input
    ''' gives 16 bytes (24 characters).
    ''' </summary>
    Private Shared Function Encrypt(ByVal strText As String,
      ByVal strEncrKey As String) As String

        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78,
                                 &H90, &HAB, &HCD, &HEF}
        Try
            ' Only the first 8 key characters are used, and DES requires them to encode to exactly
            ' 8 bytes.
            byKey = System.Text.Encoding.UTF8.GetBytes(Left(strEncrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            ' Errors return as ordinary strings, indistinguishable by type from a real result.
            Return ex.Message
        End Try
    End Function
    Private Shared Function Decrypt(ByVal strText As String,
      ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78,
                                &H90, &HAB, &HCD, &HEF}
        ' strText.Length is read outside the Try, so a Nothing input throws to the caller.
        Dim inputByteArray(strText.Length) As Byte
        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray())
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
End Class
