Imports System.Security.Cryptography
Imports System.Text

Module Crypt

    ' The stored password's cipher: AES with a key and vector fixed here, kept as Base64 text
    Private ReadOnly Key() As Byte = Encoding.ASCII.GetBytes("My Wallet v1.4 k")
    ''' <summary>
    ''' Key and Vector are used unchanged in both directions, so Decrypt reverses Encrypt and equal
    ''' texts always give equal Base64.
    ''' </summary>
    Private ReadOnly Vector() As Byte = Encoding.ASCII.GetBytes("My Wallet v1.4 v")

    Public Function Encrypt(ByVal Text As String) As String
        Dim Data() As Byte = Encoding.UTF8.GetBytes(Text)
        Using Cipher As Aes = Aes.Create()
            ' TransformFinalBlock pads to whole 16-byte AES blocks, so "None" (4 bytes) becomes
            ' one block, 24 Base64 characters.
            Return Convert.ToBase64String(Cipher.CreateEncryptor(Key, Vector).TransformFinalBlock(Data, 0, Data.Length))
        End Using
    End Function

    Public Function Decrypt(ByVal Text As String) As String
        Dim Data() As Byte = Convert.FromBase64String(Text)
        Using Cipher As Aes = Aes.Create()
            ' Text that is not Base64, or not made by Encrypt, throws here.
            Return Encoding.UTF8.GetString(Cipher.CreateDecryptor(Key, Vector).TransformFinalBlock(Data, 0, Data.Length))
        End Using
    End Function

End Module
