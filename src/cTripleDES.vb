Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Triple DES in CBC mode over UTF-8 text, with the cipher text as Base64: keeps the Options
''' password in My.Settings.Password.
''' </summary>
Public Class cTripleDES
    Private ReadOnly m_des As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
        m_des.Key = key
        m_des.IV = iv
        m_des.Mode = CipherMode.CBC
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Dim input() As Byte = Encoding.UTF8.GetBytes(plainText)
        Return Convert.ToBase64String(m_des.CreateEncryptor().TransformFinalBlock(input, 0, input.Length))
    End Function

    Public Function Decrypt(ByVal encryptedText As String) As String
        Dim input() As Byte = Convert.FromBase64String(encryptedText)
        Return Encoding.UTF8.GetString(m_des.CreateDecryptor().TransformFinalBlock(input, 0, input.Length))
    End Function
End Class
