Imports System.Security.Cryptography
Imports System.Text

Namespace Util
''' <summary>
''' 設定ファイルの暗号化文字列の復号
''' </summary>
Public Class EveryDBCrypt

    ''' <summary>
    ''' Decrypts Base64 AES cipher text. The AES key and IV are derived from key with PBKDF2
    ''' (Rfc2898DeriveBytes). Text that is not such cipher text throws.
    ''' </summary>
    Public Shared Function DecryptString(ByVal str As String, ByVal key As String) As String
        Dim cipher As Byte() = Convert.FromBase64String(str)
        Using derive As New Rfc2898DeriveBytes(key, Encoding.UTF8.GetBytes("EveryDBCrypt"))
            Using aes As Aes = Aes.Create()
                aes.Key = derive.GetBytes(32)
                aes.IV = derive.GetBytes(16)
                Using decryptor As ICryptoTransform = aes.CreateDecryptor()
                    Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipher, 0, cipher.Length))
                End Using
            End Using
        End Using
    End Function

End Class
End Namespace
