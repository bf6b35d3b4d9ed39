Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ST2008_1.Form1
        End Sub

    End Class

End Namespace
