''' <summary>
''' The About box opened by Help > About: the program's name and its version.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        KryptonLabel2.Text = "Version " & st_version
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Me.Close()
    End Sub

End Class
