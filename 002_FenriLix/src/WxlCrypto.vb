Imports System.Text
Imports System.Security.Cryptography

Public Class WxlCrypto

    Private des As New TripleDESCryptoServiceProvider 'Declare a Triple DES encryption object
    Private hashmd5 As New MD5CryptoServiceProvider 'Declare a MD5 Cryptography Hasher

    Public Function DeCrypt(ByVal SourceStr As String, ByVal PrivateKey As String) As String

        'Set the SecureKey Hash Code
        des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(PrivateKey))
        'Set the security operation
        des.Mode = CipherMode.ECB

        'Create a decryptor from this object
        Dim desdencrypt As ICryptoTransform = des.CreateDecryptor

        'Read the encoded string
        Dim buff() As Byte = Convert.FromBase64String(SourceStr)

        'Run the decryptor on this and convert the array back to a string
        Return Encoding.UTF8.GetString(desdencrypt.TransformFinalBlock(buff, 0, buff.Length))


    End Function

    Public Function EnCrypt(ByVal SourceStr As String, ByVal PrivateKey As String) As String

        'Set the SecureKey Hash Code
        des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(PrivateKey))
        'Set the security operation
        des.Mode = CipherMode.ECB

        'Create an ecryptor from this object
        Dim desdencrypt As ICryptoTransform = des.CreateEncryptor

        'get a byte array using an ASCII Encoded string buffer
        Dim buff() As Byte = Encoding.UTF8.GetBytes(SourceStr)
        'run the encryptor over this object and return the string
        Return Convert.ToBase64String(desdencrypt.TransformFinalBlock(buff, 0, buff.Length))

    End Function

End Class
