Imports ST2008_1

<Serializable>
Public Class FileTests
    <Fact>
    Public Sub File_New_makes_an_encrypted_data_file_with_the_sample_portfolio_and_opens_it()
        If Elsewhere(AddressOf File_New_makes_an_encrypted_data_file_with_the_sample_portfolio_and_opens_it) Then Return
        NewDataFile()
        ' The first file's portfolio is renamed so that "Sample Portfolio" after the second File
        ' New can only come from the new file. Like every test in this class, the body runs only
        ' when Elsewhere returns False; otherwise the test returns at once.
        PortfolioTests.TypeInto("Broker A")
        Run(Sub() MainForm().RenamePortfolioToolStripMenuItem.PerformClick())
        ' NewDataFile returns the path of the file it makes, and the asserts below check that this
        ' second file became the current one.
        Dim file As String = NewDataFile()
        Assert.Equal(file, stcommonf.dbFile)
        Assert.True(sqliteDAL.is_st_file(file))
        ' Messages(0) is the first message raised in this test, which is the creation notice.
        Assert.Contains("Successfully Created", Messages(0))
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().PortCombo.Text))
        Assert.Equal("Sample Portfolio", stcommonf.curr_port_name)
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().ToolStripLabel2.Text))
        ' A plain SQLite database begins with the text "SQLite format", so its absence shows the
        ' bytes on disk are not a readable SQLite file.
        Assert.DoesNotContain("SQLite format", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub File_Open_makes_the_chosen_file_current_with_its_portfolios()
        If Elsewhere(AddressOf File_Open_makes_the_chosen_file_current_with_its_portfolios) Then Return
        Dim first As String = NewDataFile()
        ' Portfolio id "0" is renamed, which gives this file a name no new file has. The combo box
        ' then shows which file was loaded.
        sqliteDAL.renameport(first, "0", "Broker A")
        ' A second new file becomes current, so opening the first one is a real switch.
        NewDataFile()
        Files.Enqueue(first)
        Run(Sub() MainForm().OpenToolStripMenuItem.PerformClick())
        Assert.Equal(first, stcommonf.dbFile)
        ' Reload drops the in-memory settings and reads the saved ones, so the next assert sees
        ' what was persisted and not only what was set.
        ST2008_1.My.MySettings.Default.Reload()     ' what the next start reads
        Assert.Equal(first, ST2008_1.My.MySettings.Default.dbfile)
        Assert.Equal("Broker A", Run(Function() MainForm().PortCombo.Text))
        Assert.Equal("Broker A", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    <Fact>
    Public Sub File_Save_As_copies_the_current_file()
        If Elsewhere(AddressOf File_Save_As_copies_the_current_file) Then Return
        Dim file As String = NewDataFile()
        Dim copy As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "copy.std")
        Files.Enqueue(copy)
        Run(Sub() MainForm().SaveAsToolStripMenuItem.PerformClick())
        ' The message names the full target path.
        Assert.Contains("saved to " & copy, Messages.Last())
        Assert.True(sqliteDAL.is_st_file(copy))
        ' Save As writes the copy but leaves the original file current.
        Assert.Equal(file, stcommonf.dbFile)
    End Sub

    <Fact>
    Public Sub Convert_ST3_Old_To_ST3_New_upgrades_an_old_layout_keeping_the_trades()
        If Elsewhere(AddressOf Convert_ST3_Old_To_ST3_New_upgrades_an_old_layout_keeping_the_trades) Then Return
        Dim file As String = NewDataFile()
        ' One stock trade is stored before the tables are dropped, to show that the conversion
        ' keeps rows in the tables it leaves alone.
        sqliteDAL.ins1Transaction(0, file, 1, "MSFT", 100, #1/5/2010#, "BUY", 20, 1, 0)
        ' The old layout: the portfolios and the stock trades with their backup, none of the tables the upgrade makes anew.
        For Each table In {"Opt_Trans", "Opt_Trans_Back", "matched", "matched_back", "Market_indexes", "Market_data", "wash_out", "split_info", "dbversion"}
            ' rundml returns True when the statement ran. A False here would mean the layout was
            ' not reduced, and the rest of the test would prove nothing.
            Assert.True(sqliteDAL.rundml(file, "drop table [" & table & "]"))
        Next
        Run(Sub() MainForm().ConverST3OldToST3NewToolStripMenuItem.PerformClick())
        Assert.Equal("Conversion is success", Messages.Last())
        Assert.Equal("MSFT", sqliteDAL.GetTransaction(0, file).Rows(0)("Symbol"))
        ' Opt_Trans was dropped above, so an empty result shows the conversion made it anew.
        Assert.Equal(0, sqliteDAL.GetoptTransaction(0, file).Rows.Count)
        ' The version row written by the conversion must match the program's version.
        Assert.Equal(stcommonf.st_version, sqliteDAL.runquery(file, "select version from dbversion").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Converting_an_older_file_adds_its_portfolios_with_their_trades()
        If Elsewhere(AddressOf Converting_an_older_file_adds_its_portfolios_with_their_trades) Then Return
        Dim file As String = NewDataFile()
        Dim old As New DataSet1
        ' The columns are id, name, a date and two amounts. Ids 1 and 2 belong to the old file and
        ' differ from the ids the conversion hands out.
        old.Portfolio.Rows.Add(1, "Old One", #1/1/2008#, 500, 500)
        old.Portfolio.Rows.Add(2, "Old Two", #1/1/2008#, 0, 0)
        ' Each entry holds a lot number, symbol, old portfolio id and action: two MSFT trades for
        ' "Old One" and one IBM trade for "Old Two".
        For Each t In {New Object() {1, "MSFT", 1, "Buy"}, New Object() {1, "MSFT", 1, "Sell"}, New Object() {2, "IBM", 2, "Buy"}}
            Dim row As DataRow = old.Trans.NewRow()
            row("Lot_num") = t(0) : row("Symbol") = t(1) : row("port_id") = t(2) : row("Action") = t(3)
            row("Qty") = 10 : row("Tdate") = #3/1/2008# : row("Price") = 30 : row("Commision") = 1
            old.Trans.Rows.Add(row)
        Next
        Dim oldFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "old.xml")
        ' The older format is an XML file written from the DataSet.
        Call New SimplyTrackDAL.xmldal().make_sample_file(oldFile, old)
        Run(Sub()
                ' The menu item opens the conversion page. The path is then typed and the convert
                ' button clicked, all inside one Run.
                MainForm().ConverSTOldPortfoliosToolStripMenuItem.PerformClick()
                MainForm().KryptonTextBox25.Text = oldFile
                MainForm().KryptonButton25.PerformClick()
            End Sub)
        Assert.Contains("successfully converted", Messages.Last())
        ' Portfolio names are mapped to their new ids, so trades below are looked up by name
        ' rather than by the old ids.
        Dim ports = sqliteDAL.GetPortnames(file).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("NAME")), Function(r) CInt(r("port_id")))
        ' Dictionary keys keep insertion order here, so this also checks that the sample portfolio
        ' comes first and the old ones follow in their own order.
        Assert.Equal({"Sample Portfolio", "Old One", "Old Two"}, ports.Keys)
        Assert.Equal(2, sqliteDAL.GetTransaction(ports("Old One"), file).Rows.Count)
        Assert.Equal("IBM", sqliteDAL.GetTransaction(ports("Old Two"), file).Rows(0)("Symbol"))
    End Sub

    <Fact>
    Public Sub The_first_start_makes_the_sample_file_and_selects_its_portfolio()
        If Elsewhere(AddressOf The_first_start_makes_the_sample_file_and_selects_its_portfolio) Then Return
        Dim file As String = NewDataFile()
        ' The current file's portfolio is renamed, so "Sample Portfolio" afterwards can come only
        ' from the file the first start makes.
        sqliteDAL.renameport(file, "0", "Broker A")
        Files.Enqueue(file)
        Run(Sub() MainForm().OpenToolStripMenuItem.PerformClick())
        ' Setting the saved file to "NIL" before the load handler runs drives it down its
        ' first-start path, as the asserts below show.
        ST2008_1.My.MySettings.Default.dbfile = "NIL"
        ' Form1_Load is a non-public handler, so it is found by reflection and invoked with the
        ' form as its sender.
        Run(Sub() GetType(Form1).GetMethod("Form1_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm(), {MainForm(), EventArgs.Empty}))
        ' The first start is expected to write the sample file into the user's Personal folder.
        Dim sample As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "st_sample.std")
        Assert.True(sqliteDAL.is_st_file(sample))
        Assert.Equal(stcommonf.dbFile, ST2008_1.My.MySettings.Default.dbfile)
        Assert.EndsWith("st_sample.std", stcommonf.dbFile)
        Assert.Equal("Sample Portfolio", stcommonf.curr_port_name)
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().PortCombo.Text))
        Assert.Contains("portfolio list at the top of the Trades page on the left", Run(Function() MainForm().OverviewRichTextBox.Text))
    End Sub

    <Fact>
    Public Sub Opening_a_file_that_is_not_a_data_file_is_refused_and_the_current_file_stays()
        If Elsewhere(AddressOf Opening_a_file_that_is_not_a_data_file_is_refused_and_the_current_file_stays) Then Return
        Dim file As String = NewDataFile()
        Dim other As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "notes.std")
        ' This is CSV text saved under the data file extension, so only the content tells it apart
        ' from a real data file.
        IO.File.WriteAllText(other, "Date,Action,Symbol" & vbLf & "01/05/2010,Buy,MSFT" & vbLf)
        Files.Enqueue(other)
        Run(Sub() MainForm().OpenToolStripMenuItem.PerformClick())
        Assert.Contains("does not appear to be in the Simply Track format", Messages.Last())
        Assert.Equal(file, stcommonf.dbFile)
        ' The saved setting must also still name the old file.
        Assert.Equal(file, ST2008_1.My.MySettings.Default.dbfile)
    End Sub

    <Fact>
    Public Sub Converting_a_file_that_is_not_an_older_data_file_converts_nothing()
        If Elsewhere(AddressOf Converting_a_file_that_is_not_an_older_data_file_converts_nothing) Then Return
        Dim file As String = NewDataFile()
        Dim other As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "notes.xml")
        ' This XML does not hold the older portfolio layout.
        IO.File.WriteAllText(other, "<notes><note>buy MSFT</note></notes>")
        Run(Sub()
                MainForm().KryptonTextBox25.Text = other
                MainForm().KryptonButton25.PerformClick()
            End Sub)
        ' No message of any kind may mention "converted", and the portfolio count shows that
        ' nothing was added.
        Assert.DoesNotContain(Messages, Function(m) m.Contains("converted"))
        Assert.Equal(1, sqliteDAL.get_port_count(file))
    End Sub

    <Fact>
    Public Sub Save_As_onto_an_existing_file_asks_and_keeps_it_on_No()
        If Elsewhere(AddressOf Save_As_onto_an_existing_file_asks_and_keeps_it_on_No) Then Return
        Dim file As String = NewDataFile()
        Dim existing As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "kept.std")
        ' The text "kept" lets the final assert tell whether the file was overwritten.
        IO.File.WriteAllText(existing, "kept")
        Files.Enqueue(existing)
        Answers.Enqueue(DialogResult.OK)     ' the file dialog's own question
        ' The second answer, No, goes to the program's own overwrite question, which comes after
        ' the dialog's.
        Answers.Enqueue(DialogResult.No)
        Run(Sub() MainForm().SaveAsToolStripMenuItem.PerformClick())
        Assert.Contains("Already Exists", Messages.Last())
        Assert.Equal("kept", IO.File.ReadAllText(existing))
    End Sub
End Class
