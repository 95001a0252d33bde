Imports System.Security.Cryptography
Imports System.Text

Public Class WxlCrypto
    ''' <summary>
    ''' Both instances are shared by the two methods. Key and mode are set again on every call.
    ''' </summary>
    Private des As New TripleDESCryptoServiceProvider
    Private hashmd5 As New MD5CryptoServiceProvider

    Public Function DeCrypt(ByVal SourceStr As String, ByVal PrivateKey As String) As String
        ' The MD5 hash of the key's ASCII bytes is 16 bytes long, which TripleDES accepts as a
        ' two-part key. Non-ASCII characters all encode as "?".
        des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(PrivateKey))
        des.Mode = CipherMode.ECB


        Dim pwdDecryptor As ICryptoTransform = des.CreateDecryptor
        ' The input must be Base64 text produced by EnCrypt with the same PrivateKey. Otherwise
        ' decoding or unpadding throws.
        Dim pwdInputBytes() As Byte = Convert.FromBase64String(SourceStr)
        Return Encoding.UTF8.GetString(pwdDecryptor.TransformFinalBlock(pwdInputBytes, 0, pwdInputBytes.Length))

    End Function
    Public Function EnCrypt(ByVal SourceStr As String, ByVal PrivateKey As String) As String
        des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(PrivateKey))
        des.Mode = CipherMode.ECB

        Dim pwdEncryptor As ICryptoTransform = des.CreateEncryptor
        ' In ECB mode each 8-byte block is encrypted on its own, and the data is padded to a whole
        ' block. For example, "abc" pads to 8 bytes, which gives 12 Base64 characters.
        Dim pwdInputBytes() As Byte = Encoding.UTF8.GetBytes(SourceStr)
        Return Convert.ToBase64String(pwdEncryptor.TransformFinalBlock(pwdInputBytes, 0, pwdInputBytes.Length))
    End Function

End Class
