' Stand-in for HelperFunctions.Encryption.RijndaelUtils (part of the HelperFunctions library),
' written from its callers: Rijndael (AES, CBC) encryption of a text with a key string, and back.
' The key is the SHA-256 hash of the key string; a random IV leads the encrypted bytes.
Imports System.Security.Cryptography

Namespace HelperFunctions.Encryption

    Public Class RijndaelUtils

        Private Shared Function Create(ByVal key As String) As RijndaelManaged
            Dim r As New RijndaelManaged()
            Using sha As SHA256 = SHA256.Create()
                r.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(key))
            End Using
            r.Mode = CipherMode.CBC
            r.Padding = PaddingMode.PKCS7
            Return r
        End Function

        Public Shared Function Encripyt(ByVal text As String, ByVal key As String) As Byte()
            Using r As RijndaelManaged = Create(key)
                r.GenerateIV()
                Using enc As ICryptoTransform = r.CreateEncryptor()
                    Dim plain() As Byte = Encoding.UTF8.GetBytes(text)
                    Dim cipher() As Byte = enc.TransformFinalBlock(plain, 0, plain.Length)
                    Dim result(r.IV.Length + cipher.Length - 1) As Byte
                    r.IV.CopyTo(result, 0)
                    cipher.CopyTo(result, r.IV.Length)
                    Return result
                End Using
            End Using
        End Function

        ''' <exception cref="CryptographicException">The bytes were not encrypted with this key.</exception>
        Public Shared Function DesEncripyt(ByVal data() As Byte, ByVal key As String) As String
            Using r As RijndaelManaged = Create(key)
                Dim ivLength As Integer = r.BlockSize \ 8
                If data.Length < ivLength Then Throw New CryptographicException("Too short to hold an IV.")
                Dim iv(ivLength - 1) As Byte
                Array.Copy(data, iv, ivLength)
                r.IV = iv
                Using dec As ICryptoTransform = r.CreateDecryptor()
                    Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, ivLength, data.Length - ivLength))
                End Using
            End Using
        End Function
    End Class

End Namespace
