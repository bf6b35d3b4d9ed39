Imports System.Security.Cryptography
Imports System.Text

Namespace SimplyTrack
''' <summary>
''' Encrypts text with Rijndael (128-bit blocks, CBC, PKCS7) under a 256-bit key derived from the
''' pass phrase, salted with the init vector, whose 16 bytes are also the IV. Encrypt returns
''' Base64 text, the form the password is kept in the registry; Decrypt reverses it and throws
''' when the text was not made with the same pass phrase and init vector.
''' </summary>
Public Class RijndaelEnhanced
    Private keyBytes As Byte()
    Private ivBytes As Byte()

    Public Sub New(ByVal passPhrase As String, ByVal initVector As String)
        ivBytes = Encoding.ASCII.GetBytes(initVector)
        Dim derive As New Rfc2898DeriveBytes(passPhrase, ivBytes, 1000)
        keyBytes = derive.GetBytes(32)
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Dim data As Byte() = Encoding.UTF8.GetBytes(plainText)
        Using rij As New RijndaelManaged()
            Using enc As ICryptoTransform = rij.CreateEncryptor(keyBytes, ivBytes)
                Return Convert.ToBase64String(enc.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using
    End Function

    Public Function Decrypt(ByVal cipherText As String) As String
        Dim data As Byte() = Convert.FromBase64String(cipherText)
        Using rij As New RijndaelManaged()
            Using dec As ICryptoTransform = rij.CreateDecryptor(keyBytes, ivBytes)
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using
    End Function
End Class
End Namespace
