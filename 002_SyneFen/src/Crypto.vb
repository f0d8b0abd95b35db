Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Encrypts and decrypts strings with Triple DES in ECB mode, producing and reading Base64 text.
''' Both public methods share one provider instance and set its key and mode on each call. The key
''' is the MD5 digest of the UTF-8 passphrase, so a string decrypts only with the same passphrase
''' used to encrypt it.
''' </summary>
Public Class Crypto
    Private Shared TripleDES As New TripleDESCryptoServiceProvider
    Private Shared MD5 As New MD5CryptoServiceProvider
    Private Shared encoder As New UTF8Encoding

    Private Shared Function MD5Hash(ByVal value As String) As Byte()
        'Retourne la chaine de caracteres encodée en 128bits
        Return MD5.ComputeHash(encoder.GetBytes(value))
    End Function

    Public Shared Function Encrypt(ByVal stringToEncrypt As String, ByVal key As String) As String

        ' The 16-byte MD5 digest serves as a two-key Triple DES key. With the provider's default
        ' PKCS7 padding, "hello" (5 bytes) becomes one 8-byte block, which is 12 Base64
        ' characters.
        TripleDES.Key = MD5Hash(key)
        TripleDES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = encoder.GetBytes(stringToEncrypt)
        Return Convert.ToBase64String(TripleDES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function
    Public Shared Function Decrypt(ByVal encryptedString As String, ByVal key As String) As String
        Dim retour As String
        Try
            TripleDES.Key = MD5Hash(key)
            TripleDES.Mode = CipherMode.ECB
            Dim Buffer As Byte() = Convert.FromBase64String(encryptedString)
            ' Bad Base64, a wrong key or damaged padding raises an exception here, and the Catch
            ' rethrows it unchanged to the caller.
            retour = encoder.GetString(TripleDES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))

        Catch ex As Exception
            Throw
        End Try
        Return retour
    End Function

End Class
