Imports System.Security.Cryptography

''' <summary>
''' Triple DES over a key phrase: EncryptData gives Base64 text; DecryptData gives back the plain
''' text, or "Invalid License" for text that was not encrypted with the same phrase.
''' </summary>
Public Class Des3
    Private ReadOnly tripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        tripleDes.Key = hashBytes(key, tripleDes.KeySize \ 8)
        tripleDes.IV = hashBytes("", tripleDes.BlockSize \ 8)
    End Sub

    Private Function hashBytes(ByVal key As String, ByVal length As Integer) As Byte()
        Dim hash() As Byte = New SHA1CryptoServiceProvider().ComputeHash(System.Text.Encoding.Unicode.GetBytes(key))
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim data() As Byte = System.Text.Encoding.Unicode.GetBytes(plaintext)
        Return Convert.ToBase64String(tripleDes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Function DecryptData(ByVal encryptedtext As String) As String
        Try
            Dim data() As Byte = Convert.FromBase64String(encryptedtext)
            Return System.Text.Encoding.Unicode.GetString(tripleDes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        Catch ex As CryptographicException
            Return "Invalid License"
        End Try
    End Function
End Class
