Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Hashing and symmetric encryption of texts: SHA1 of passwords as the login procedure expects
''' them, and AES encryption of stored secrets under a pass phrase.
''' </summary>
Public Class Crypto

    ''' <summary>SHA1 of the UTF-8 text, as upper-case hexadecimal.</summary>
    Public Shared Function SHA1Encode(ByVal Text As String) As String
        Using sha As SHA1 = SHA1.Create()
            Dim hash As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(Text))
            Return BitConverter.ToString(hash).Replace("-", "")
        End Using
    End Function

    ''' <summary>
    ''' Encrypts the text with AES under a key derived from the pass phrase (SHA256); the random IV
    ''' precedes the cipher text, and the result is Base64.
    ''' </summary>
    Public Shared Function Encrypt(ByVal Text As String, ByVal Key As String) As String
        Using aes As Aes = Aes.Create()
            aes.Key = DeriveKey(Key)
            aes.GenerateIV()
            Using enc = aes.CreateEncryptor()
                Dim plain As Byte() = Encoding.UTF8.GetBytes(Text)
                Dim cipher As Byte() = enc.TransformFinalBlock(plain, 0, plain.Length)
                Return Convert.ToBase64String(aes.IV.Concat(cipher).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>Reverses Encrypt with the same pass phrase.</summary>
    Public Shared Function Decrypt(ByVal Text As String, ByVal Key As String) As String
        Dim data As Byte() = Convert.FromBase64String(Text)
        Using aes As Aes = Aes.Create()
            aes.Key = DeriveKey(Key)
            aes.IV = data.Take(16).ToArray()
            Using dec = aes.CreateDecryptor()
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 16, data.Length - 16))
            End Using
        End Using
    End Function

    Private Shared Function DeriveKey(ByVal Key As String) As Byte()
        Using sha As SHA256 = SHA256.Create()
            Return sha.ComputeHash(Encoding.UTF8.GetBytes(Key))
        End Using
    End Function
End Class
