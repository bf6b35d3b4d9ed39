Imports ST2008_1

<Serializable>
Public Class HelpTests
    <Fact>
    Public Sub Help_Contents_Search_and_About_show_their_pages()
        ' The body runs only when Elsewhere returns False.
        If Elsewhere(AddressOf Help_Contents_Search_and_About_show_their_pages) Then Return
        Run(Sub() MainForm().ContentsToolStripMenuItem.PerformClick())
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Error in help"))
        ' Contents opens the help file from the program's base folder, so the file must be present
        ' there.
        Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "st3_0.chm")))
        Run(Sub() MainForm().SearchToolStripMenuItem.PerformClick())
        ' Search shows navigator page 14, whose overview text lists the help topics.
        Assert.Equal(14, Run(Function() MainForm().KryptonNavigator1.SelectedIndex))
        Assert.Contains("Help Topics", Run(Function() MainForm().OverviewRichTextBox.Text))
        Run(Sub() MainForm().AboutToolStripMenuItem.PerformClick())
        Try
            ' Single throws if no About form is open, or if more than one is.
            Assert.Equal("Version " & stcommonf.st_version, Run(Function() Application.OpenForms.OfType(Of Form3)().Single().KryptonLabel2.Text))
        Finally
            ' Closing the form in Finally keeps a failed assert from leaving it open for later
            ' tests.
            Run(Sub() Application.OpenForms.OfType(Of Form3)().Single().Close())
        End Try
    End Sub

    <Fact>
    Public Sub A_licence_key_is_refused_and_the_program_stays_a_trial()
        If Elsewhere(AddressOf A_licence_key_is_refused_and_the_program_stays_a_trial) Then Return
        Run(Sub()
                MainForm().IndexToolStripMenuItem.PerformClick()
                MainForm().KryptonTextBox23.Text = "A Buyer"
                MainForm().KryptonTextBox24.Text = "ST30-1234-5678-9ABC"
                ' The key is applied with the button and then the reset menu item runs, both on
                ' the form's thread.
                MainForm().KryptonButton20.PerformClick()
                MainForm().ResetLicenseKeyToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Contains("Error in applying license key", Run(Function() MainForm().KryptonLabel53.Text))
        ' For a refused key the registry holds "BAD", while the setting stays "NIL".
        Assert.Equal("BAD", New SimplyTrack.Stregisty().reg_get_datakey("License"))
        Assert.Equal("NIL", ST2008_1.My.MySettings.Default.License)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("successfully removed"))
        ' Running the load handler again, as a restart would, shows the program is still a trial.
        Run(Sub() GetType(Form1).GetMethod("Form1_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm(), {MainForm(), EventArgs.Empty}))
        Assert.Equal("Trial Version", Run(Function() MainForm().ToolStripLabel3.Text))
    End Sub
End Class
