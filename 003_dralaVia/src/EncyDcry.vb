Imports System.Security.Cryptography
Imports System.Text

' Reversible TripleDES encryption of the licence and system-info strings.
Public Class EncyDcry
    Private Shared ReadOnly Key As String = "dralaVia.Integrated.Attendance"

    Private Shared Function Provider(ByVal useHashing As Boolean) As TripleDESCryptoServiceProvider
        Dim keyBytes() As Byte
        If useHashing Then
            Using md5 As New MD5CryptoServiceProvider
                keyBytes = md5.ComputeHash(Encoding.UTF8.GetBytes(Key))
            End Using
        Else
            keyBytes = Encoding.UTF8.GetBytes(Key.PadRight(24).Substring(0, 24))
        End If
        Return New TripleDESCryptoServiceProvider With {.Key = keyBytes, .Mode = CipherMode.ECB, .Padding = PaddingMode.PKCS7}
    End Function

    Public Shared Function Encrypt(ByVal toEncrypt As String, ByVal useHashing As Boolean) As String
        Dim data() As Byte = Encoding.UTF8.GetBytes(toEncrypt)
        Using tdes As TripleDESCryptoServiceProvider = Provider(useHashing)
            Return Convert.ToBase64String(tdes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Public Shared Function Decrypt(ByVal cipherString As String, ByVal useHashing As Boolean) As String
        Dim data() As Byte = Convert.FromBase64String(cipherString)
        Using tdes As TripleDESCryptoServiceProvider = Provider(useHashing)
            Return Encoding.UTF8.GetString(tdes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function
End Class
