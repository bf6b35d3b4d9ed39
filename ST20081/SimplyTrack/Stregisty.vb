' Keeps string settings as named values under HKLM SOFTWARE\welmetor\data, a key that
' setup_registy must create before the other methods can open it. Each method opens its own key
' with write access, does its work, closes the key, and turns any exception into False or Nothing
' instead of throwing.
Imports Microsoft.Win32
Namespace SimplyTrack
Public Class Stregisty
    ''' <summary>
    ''' Creates SOFTWARE\welmetor with data and startup subkeys under HKLM. Any failure, such as no
    ''' write access, returns False.
    ''' </summary>
    Function setup_registy() As Boolean
        Try
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            key.CreateSubKey("welmetor")
            ' Reopened by full path with write access so that data and startup are created beneath
            ' welmetor.
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\welmetor", True)
            key.CreateSubKey("data")
            key.CreateSubKey("startup")
            key.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Function reg_create_datakey(ByVal keyname As String) As Boolean
        Try
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\welmetor\data", True)
            ' CreateSubKey also opens a subkey that already exists, so repeating a name still
            ' returns True.
            key.CreateSubKey(keyname)
            key.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Function reg_get_datakey(ByVal keyname As String) As String
        Try
            Dim q_string As String
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\welmetor\data", True)
            ' A missing value name yields the string BAD. Nothing comes back only when opening or
            ' reading throws.
            q_string = key.GetValue(keyname, "BAD")
            key.Close()
            Return q_string
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Function reg_set_datakey(ByVal keyname As String, ByVal value As String) As Boolean
        Try
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\welmetor\data", True)
            key.SetValue(keyname, value)
            key.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
End Namespace
