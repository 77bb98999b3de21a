Imports System.Text
Imports System.Security.Cryptography
Public NotInheritable Class EncryptionClass

    ''' <summary>
    ''' Shared by every call: Encrypt and Decrypt set Key and Mode on it before each transform, so
    ''' settings from one call carry into the next.
    ''' </summary>
    Private Shared ReadOnly DES As New TripleDESCryptoServiceProvider
    Private Shared ReadOnly MD5 As New MD5CryptoServiceProvider

    ''' <summary>
    ''' The 16-byte digest of the ASCII bytes becomes the Triple DES key; non-ASCII characters
    ''' become '?' before hashing.
    ''' </summary>
    Public Shared Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function

    Public Shared Function Encrypt(ByVal ToEncrypt As String, ByVal key As String) As String
        DES.Key = MD5Hash(key)
        DES.Mode = CipherMode.ECB
        Dim buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(ToEncrypt)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(buffer, 0, buffer.Length))
    End Function

    Public Shared Function Decrypt(ByVal encrypted As String, ByVal key As String) As String
        Try
            DES.Key = MD5Hash(key)
            DES.Mode = CipherMode.ECB
            Dim buffer As Byte() = Convert.FromBase64String(encrypted)
            Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(buffer, 0, buffer.Length))
        Catch ex As Exception
            ' Malformed Base64, or a wrong key that breaks the padding check, lands here and
            ' returns the text "Invalid".
            Return "Invalid"
        End Try
    End Function
End Class
