' Passes strings through a RijndaelEnhanced object built from two fixed string fields. Each call
' creates a new object from the same two values, so encryption and decryption always use identical
' key material.
Imports System.Security.Cryptography


Namespace SimplyTrack
Public Class crypt
    
    Private mytalam As String = "PLACEHOLDER_PASSPHRASE"
    Private initVector As String = "PLACEHOLDER_IV16"
    Public Function encrypt_string(ByVal mystr As String) As String
        Dim testy As New RijndaelEnhanced(mytalam, initVector)
        Dim encrypted As String = ""
        encrypted = testy.Encrypt(mystr)
        Return encrypted
    End Function
    Public Function decrypt_string(ByVal mystr As String) As String

        Dim testy As New RijndaelEnhanced(mytalam, initVector)
        Dim decrypted As String = ""

        'Decrypt the String
        decrypted = testy.Decrypt(mystr)
        Return decrypted

    End Function

End Class
End Namespace
