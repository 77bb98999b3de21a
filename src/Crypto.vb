' Encrypts and decrypts ASCII text with Triple DES in ECB mode, deriving the key from an MD5 hash
' of a passphrase and carrying ciphertext as Base64; both methods reconfigure one shared provider
' before each transform.
Imports System.Security.Cryptography
Imports System.Text

Public NotInheritable Class Crypto

    Private Shared ReadOnly DES As New TripleDESCryptoServiceProvider
    Private Shared MD5 As New MD5CryptoServiceProvider

    Public Shared Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function

    Public Shared Function Encrypt(ByVal ToEncrypt As String, ByVal key As String) As String
        ' The 16-byte MD5 digest becomes the Triple DES key directly; non-ASCII passphrase
        ' characters turn into question marks before hashing.
        DES.Key = MD5Hash(key)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(ToEncrypt)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    Public Shared Function Decrypt(ByVal encrypted As String, ByVal key As String) As String
        Dim ret As String
        Try
            DES.Key = MD5Hash(key)
            DES.Mode = CipherMode.ECB
            Dim Buffer As Byte() = Convert.FromBase64String(encrypted)
            ret = ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
        Catch ex As System.Exception
            ' Any failure, such as malformed Base64 or padding that does not match under the given
            ' key, returns the literal string Error instead of throwing.
            ret = "Error"
        End Try
        Return ret
    End Function
End Class
