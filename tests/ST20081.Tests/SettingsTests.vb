Imports ST2008_1

<Serializable>
Public Class SettingsTests
    ''' <summary>
    ''' Each call reads the application's default settings object, so the assertions below see
    ''' whatever the options page has just saved.
    ''' </summary>
    Private Shared Function Settings() As ST2008_1.My.MySettings
        Return ST2008_1.My.MySettings.Default
    End Function

    ''' <summary>
    ''' A new Stregisty is made for each read, so the password tests can compare a key's value
    ''' before and after Set Password.
    ''' </summary>
    Private Shared Function Registry(ByVal key As String) As String
        Return New SimplyTrack.Stregisty().reg_get_datakey(key)
    End Function

    ''' <summary>Tools > Set Password: the password typed into Form2 and its button pressed.</summary>
    Private Shared Sub SetPassword(ByVal password As String)
        ' The menu click, the lookup of the Form2 it opens and the button press run in one Run
        ' call, in that order. Single throws if no Form2 or more than one is open, so the test
        ' fails instead of typing into the wrong window. Closing f keeps a later lookup from
        ' finding an old Form2.
        Run(Sub()
                MainForm().SetPasswordToolStripMenuItem.PerformClick()
                Dim f As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
                f.KryptonTextBox1.Text = password
                f.KryptonButton1.PerformClick()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Options_are_saved_and_the_precision_applied_to_the_transactions()
        If Elsewhere(AddressOf Options_are_saved_and_the_precision_applied_to_the_transactions) Then Return
        NewDataFile()
        ' A stored trade gives the transactions grid a row whose Commision column can be formatted
        ' once btntrans is clicked.
        sqliteDAL.ins1Transaction(0, stcommonf.dbFile, 1, "MSFT", 100, #1/5/2010#, "BUY", 20, 1, 0)
        Try
            Run(Sub()
                    Dim f As Form1 = MainForm()
                    f.OptionsToolStripMenuItem1.PerformClick()
                    f.Precisiontxt.Text = "4"
                    f.KryptonCheckBox4.Checked = True
                    f.KryptonCheckBox5.Checked = False
                    f.KryptonCheckBox6.Checked = True
                    f.detectper.Text = "30"
                    f.shortCheckBox.Checked = False
                    f.KryptonButton23.PerformClick()
                    ' btntrans has no PerformClick, so its protected OnClick is invoked by
                    ' reflection to show the transactions grid with the new precision.
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.btntrans, {EventArgs.Empty})
                End Sub)
            ' The values follow the inputs: 4 and 30 from the text boxes, and 0 for show_neg from
            ' the cleared short box. Each check box is stored as 1 or 0.
            Assert.Equal({4, 1, 1, 1, 30, 0}, {Settings().Precision, Settings().parenthesis, Settings().trade_order, Settings().smatch, Settings().detectper, Settings().show_neg})
            ' A precision of 4 becomes the currency format C4 on the commission column.
            Assert.Equal("C4", Run(Function() MainForm().transgrid.Columns("Commision").DefaultCellStyle.Format))
        Finally
            ' Finally puts back precision 2, a detect value of 20 and the opposite check boxes,
            ' then saves them, so these options stay out of later tests even when an assertion
            ' fails.
            Run(Sub()
                    Dim f As Form1 = MainForm()
                    f.Precisiontxt.Text = "2"
                    f.KryptonCheckBox4.Checked = False
                    f.KryptonCheckBox5.Checked = True
                    f.KryptonCheckBox6.Checked = False
                    f.detectper.Text = "20"
                    f.shortCheckBox.Checked = True
                    f.KryptonButton23.PerformClick()
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Set_Password_stores_it_and_the_start_asks_for_it_and_accepts_it()
        If Elsewhere(AddressOf Set_Password_stores_it_and_the_start_asks_for_it_and_accepts_it) Then Return
        Try
            SetPassword("secret7")
            Assert.Contains("Password set", Messages.Last())
            ' is_password turns "1" only once a password of six or more characters has been
            ' stored.
            Assert.Equal("1", Registry("is_password"))
            ' The answer differs from the stored password only in case, and the test expects it to
            ' be accepted.
            Dim typed = PortfolioTests.TypeInto("Secret7")
            ' Form1_Load is private, so it is invoked by reflection, with the form as sender, to
            ' rerun the start-up password prompt.
            Run(Sub() GetType(Form1).GetMethod("Form1_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm(), {MainForm(), EventArgs.Empty}))
            Assert.Empty(typed)
            Assert.DoesNotContain(Messages, Function(m) m.Contains("wrong"))
            Assert.True(Run(Function() MainForm().Visible))
        Finally
            ' Resetting is_password to "0" keeps later starts of the form from asking for a
            ' password.
            Call New SimplyTrack.Stregisty().reg_set_datakey("is_password", "0")
        End Try
    End Sub

    <Fact>
    Public Sub A_wrong_password_is_refused_and_asked_again()
        If Elsewhere(AddressOf A_wrong_password_is_refused_and_asked_again) Then Return
        Try
            SetPassword("secret7")
            ' Two answers are queued: the wrong one for the first prompt and the right one for the
            ' second. Yes is queued for the message box that the refusal raises.
            Dim typed = PortfolioTests.TypeInto("secret8", "secret7")
            Answers.Enqueue(DialogResult.Yes)
            Run(Sub() MainForm().validate_pwd())
            ' Both typed answers were used up, so the prompt asked a second time and then let the
            ' form through.
            Assert.Empty(typed)
            Assert.Contains("Password Entered was wrong", Messages.Last())
            Assert.True(Run(Function() MainForm().Visible))
        Finally
            Call New SimplyTrack.Stregisty().reg_set_datakey("is_password", "0")
        End Try
    End Sub

    <Fact>
    Public Sub A_password_of_fewer_than_six_characters_is_not_stored()
        If Elsewhere(AddressOf A_password_of_fewer_than_six_characters_is_not_stored) Then Return
        ' The stored value is read first so the test can show that a five-character password
        ' leaves it as it was.
        Dim before As String = Registry("Password")
        SetPassword("abc12")
        Assert.Contains("atleast 6 Characters", Messages.Last())
        Assert.Equal(before, Registry("Password"))
        Assert.NotEqual("1", Registry("is_password"))
    End Sub
End Class
