''' <summary>
''' Takes a new password from the text box, encrypts its uppercased text with crypt and stores it
''' through Stregisty with an is_password flag of 1; the second button closes without saving.
''' </summary>
Public Class Form2

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Dim reg As New SimplyTrack.Stregisty
        Dim crypter As New SimplyTrack.crypt
        Dim Password As String

        ' Text of five characters or fewer is rejected before any key is created or written.
        If (KryptonTextBox1.Text.Length <= 5) Then
            MessageBox.Show("Password must be atleast 6 Characters ")
            Exit Sub
        Else

        End If

        reg.reg_create_datakey("Password")
        reg.reg_create_datakey("is_password")

        ' Uppercasing first means "abc123" and "ABC123" give the same encrypted value.
        Password = crypter.encrypt_string(KryptonTextBox1.Text.ToString.ToUpper)
        reg.reg_set_datakey("Password", Password)
        reg.reg_set_datakey("is_password", 1)
        MessageBox.Show("Password set succefully, This Change will take place during next start")
        Exit Sub
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs)

    End Sub

End Class
