Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' 128-bit AES encryption of a string with a passphrase. The key and the IV are both derived from
''' the passphrase, so the same text and passphrase always give the same Base64 result.
''' </summary>
Public Class clsCrypto

    Private Shared ReadOnly Salt As Byte() = Encoding.ASCII.GetBytes("RconMax(MW)")

    Private Function Make_Cipher(ByVal sPassPhrase As String) As RijndaelManaged
        Dim oKey As New Rfc2898DeriveBytes(sPassPhrase, Salt, 1000)
        Dim oCipher As New RijndaelManaged
        oCipher.KeySize = 128
        oCipher.Key = oKey.GetBytes(16)
        oCipher.IV = oKey.GetBytes(16)
        Return oCipher
    End Function

    Public Function EncryptString128Bit(ByVal sPlainText As String, ByVal sPassPhrase As String) As String
        Dim bData As Byte() = Encoding.UTF8.GetBytes(sPlainText)
        Using oCipher As RijndaelManaged = Make_Cipher(sPassPhrase)
            Return Convert.ToBase64String(oCipher.CreateEncryptor().TransformFinalBlock(bData, 0, bData.Length))
        End Using
    End Function

    ''' <summary>
    ''' Text that is not this cipher's output with this passphrase, such as the all-zero key stored
    ''' for an unregistered copy, gives an empty result.
    ''' </summary>
    Public Function DecryptString128Bit(ByVal sCipherText As String, ByVal sPassPhrase As String) As String
        Try
            Dim bData As Byte() = Convert.FromBase64String(sCipherText)
            Using oCipher As RijndaelManaged = Make_Cipher(sPassPhrase)
                Return Encoding.UTF8.GetString(oCipher.CreateDecryptor().TransformFinalBlock(bData, 0, bData.Length))
            End Using
        Catch ex As Exception When TypeOf ex Is FormatException Or TypeOf ex Is CryptographicException
            Return ""
        End Try
    End Function

End Class
