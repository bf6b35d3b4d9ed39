' Manages portfolios on the main form: opening a data file, copying, renaming, deleting and
' switching the current portfolio, and moving between the form's work areas. Every handler works
' through shared form state: dbFile, curr_port_index, curr_port_name and the integer curr_state
' that says which work area is showing. Database work goes to the sqliteDAL helpers, and the
' chosen index (and, when a file is opened, the file path) is written to My.Settings and saved.
' After a change, the handlers repopulate PortCombo and update ToolStripLabel2. Screen changes go
' through show_current_windiw, which resets shared menus and buttons and then selects a
' KryptonNavigator1 page for the state code.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Math
Imports stockdata
Imports Microsoft.Office.Interop
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.Runtime.InteropServices
Imports stockdata.largedataset

Imports stockdata.sqliteDAL

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Paste Member variables declaration"

#End Region

    ''' <summary>
    ''' Lets the user pick a data file and makes it the current database. It resets the current
    ''' portfolio to index 0, saves both the path and the index to settings, makes sure portfolio 0
    ''' exists, and returns the navigators to their first pages. Cancelling the dialog leaves every
    ''' field and setting unchanged.
    ''' </summary>
    Sub open_data_file()
        Dim dbFileDialog As New OpenFileDialog
        dbFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dbFileDialog.Filter = "Simply Track files(*.std)|*.std"
        dbFileDialog.Title = "Open Simply Track Data File"

        If dbFileDialog.ShowDialog = DialogResult.OK Then
            Dim db_file As String = dbFileDialog.FileName ' temp variable to store file name 

            ' check if file exists
            If IO.File.Exists(db_file) = False Then
                MessageBox.Show("File Does not Exists ")
                Exit Sub
            End If

            ' Both checks run before dbFile or any setting is touched, so a missing or rejected
            ' file leaves the previously open database active.
            If sqliteDAL.is_st_file(dbFileDialog.FileName) = False Then
                MessageBox.Show("This File does not appear to be in the Simply Track format")
                Exit Sub
            End If


            dbFile = db_file
            ' The index is reset to 0 in memory and in settings because an index from the previous
            ' file has no meaning in the new one.
            curr_port_index = 0
            My.Settings.curr_port_index = 0
            My.Settings.dbfile = dbFile
            My.Settings.Save()

            acctnav.SelectedIndex = 0

            ' When the new file has no portfolio with index 0, a sample portfolio is created and
            ' index 0 stays current, so the name lookup below reads that portfolio.
            If sqliteDAL.is_port_exists(dbFile, curr_port_index) = False Then
                sqliteDAL.create_sample_portfolio(dbFile)
                curr_port_index = 0
            End If

            Me.Text = "Simply Track ( " & dbFile & " )"

            ' The combo is refilled from the new file before the name lookup, so the label and
            ' combo describe the same portfolio.
            populate_portcombo(curr_port_index)
            curr_port_name = get_port_name_fromindex(curr_port_index)
            ToolStripLabel2.Text = curr_port_name

            impstep1Nav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.Group
            KryptonNavigator1.SelectedIndex = 0

            Leftnav.SelectedIndex = 0

            fill_message("File  Successfully opened")


        End If

    End Sub
    ''' <summary>
    ''' Compares the given name with the NAME column of each row bound to PortCombo, ignoring case,
    ''' so "growth" matches "Growth". It checks the combo's items, not the database, so it relies on
    ''' populate_portcombo having run for the current file.
    ''' </summary>
    Private Function is_curr_port_exists(ByVal myport As String) As Boolean
        For Each dataRowView As DataRowView In PortCombo.Items
            If dataRowView.Item("NAME").ToString().ToUpper() = myport.ToUpper Then
                Return True
            End If
        Next
        Return False

    End Function
    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        crerate_newporfolio()

    End Sub
    ''' <summary>
    ''' Returns to the account setup page (state 0), fills the area with the account navigator and
    ''' selects its first tab.
    ''' </summary>
    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        curr_state = 0
        Me.show_current_windiw(curr_state)

        acctnav.Visible = True
        acctnav.Dock = DockStyle.Fill

        acctnav.SelectedIndex = 0
        KryptonCheckSet1.CheckedIndex = 4

    End Sub

    ''' <summary>
    ''' Copies the current portfolio under a name the user enters, and the copy becomes the current
    ''' portfolio. A new id is one above the highest existing id: with ids 0, 1 and 4 the copy gets
    ''' 5. If the name matches an existing portfolio (ignoring case) and the user agrees to
    ''' overwrite, that portfolio is deleted first and the id is then taken from a name lookup
    ''' instead.
    ''' </summary>
    Private Sub MakeACopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MakeACopyToolStripMenuItem.Click
        Dim defname As String
        Dim prompt As String = "Enter The Name Of New Portfolio"
        Dim NewPortName As String
        Dim title As String = "Save Portfolio As..."
        Dim answer As String
        defname = "Copy Of " + curr_port_name
        answer = InputBox(prompt, title, defname)
        ' InputBox returns an empty string on Cancel as well as on a blank entry, so both abort
        ' without changes.
        If answer = "" Then
            Exit Sub
        End If

        NewPortName = answer
        Dim NewPortID As Integer = get_max_port_id(dbFile) + 1

        If is_curr_port_exists(NewPortName) Then
            ' Any answer other than Yes aborts before anything is deleted or copied.
            Dim dres As DialogResult = MessageBox.Show("Portfolio Already Exists, Do you Want To Over Write?", " File Already Exists", MessageBoxButtons.YesNo)
            If dres <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            deleteport(dbFile, NewPortName, get_port_index_fromname(NewPortName))
            NewPortID = get_port_index_fromname(NewPortName)

        End If

        ' Current selection, settings and UI change only when copyport reports success; on failure
        ' nothing is shown and the previous portfolio stays current.
        If copyport(dbFile, curr_port_index, NewPortID, NewPortName) Then


            My.Settings.curr_port_index = NewPortID
            curr_port_index = NewPortID
            My.Settings.Save()

            populate_portcombo(curr_port_index)

            curr_port_name = NewPortName
            ToolStripLabel2.Text = NewPortName

            impstep1Nav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.Group
            KryptonNavigator1.SelectedIndex = 0
            Leftnav.SelectedIndex = 0

            MessageBox.Show("Portfolio successfully copied ")
        End If



    End Sub

    ''' <summary>
    ''' Renames the current portfolio in place, keeping its index, with "New_" plus the current name
    ''' as the suggested default. If another portfolio already has the entered name and the user
    ''' confirms, that portfolio is deleted before the rename.
    ''' </summary>
    Private Sub RenamePortfolioToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenamePortfolioToolStripMenuItem.Click
        Dim defname As String
        Dim prompt As String = "Enter the Name Of New Portfolio"
        Dim NewPortName As String
        Dim title As String = "Rename Portfolio As..."
        Dim answer As String
        defname = "New_" + curr_port_name
        answer = InputBox(prompt, title, defname)
        If answer = "" Then
            Exit Sub
        End If
        NewPortName = answer

        If is_curr_port_exists(NewPortName) Then
            Dim dres As DialogResult = MessageBox.Show("Portfolio Already Exists, Do you Want To Over Write?", " File Already Exists", MessageBoxButtons.YesNo)
            If dres <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            deleteport(dbFile, NewPortName, get_port_index_fromname(NewPortName))

        End If

        ' The index does not change on rename, so settings are not saved again; only the combo,
        ' the name field and the label are refreshed.
        If renameport(dbFile, curr_port_index, NewPortName) Then

            populate_portcombo(curr_port_index)

            curr_port_name = NewPortName
            ToolStripLabel2.Text = NewPortName

            impstep1Nav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.Group
            KryptonNavigator1.SelectedIndex = 0
            Leftnav.SelectedIndex = 0

            MessageBox.Show("Portfolio successfully renamed ")
        End If


    End Sub
    ''' <summary>
    ''' Deletes the current portfolio after a Yes confirmation. It clears import state and returns
    ''' to the account setup page. If no portfolios remain, a sample portfolio is created and index
    ''' 0 becomes current. Otherwise the highest remaining id becomes current: deleting 3 from {0,
    ''' 3, 5} selects 5.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim res As DialogResult
        res = MessageBox.Show("Are you sure you want to delete portfolio?", " Delete Portfolio", MessageBoxButtons.YesNo)
        If res = Windows.Forms.DialogResult.Yes Then
            If sqliteDAL.deleteport(dbFile, curr_port_name, curr_port_index) Then
                cleanup_the_import()

                Me.curr_state = 0
                Me.show_current_windiw(curr_state)

                acctnav.Visible = True
                acctnav.Dock = DockStyle.Fill

                KryptonCheckSet1.CheckedIndex = 4
                ' The portfolio count is read after the deletion, so 0 here means the file is now
                ' empty.
                If get_port_count(dbFile) = 0 Then
                    MessageBox.Show("All Portfolios deleted, Making sample portfolio")
                    create_sample_portfolio(dbFile)
                    curr_port_index = 0
                    curr_port_name = "Sample Portfolio"
                    My.Settings.curr_port_index = 0
                    My.Settings.Save()
                Else
                    curr_port_index = get_max_port_id(dbFile)
                    My.Settings.curr_port_index = curr_port_index
                    My.Settings.Save()
                End If
                MessageBox.Show("Portfolio Successfully Deleted")

            End If
            ' Runs for every Yes answer, even when deleteport returned False, so the combo and
            ' label are reloaded from the database in either case.
            populate_portcombo(curr_port_index)

            curr_port_name = get_port_name_fromindex(curr_port_index)
            ToolStripLabel2.Text = curr_port_name
        End If

    End Sub
    ''' <summary>
    ''' Switches to state -4, which selects navigator page 15 with all wizard and process buttons
    ''' hidden.
    ''' </summary>
    Private Sub ConverSTOldPortfoliosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConverSTOldPortfoliosToolStripMenuItem.Click
        show_current_windiw(-4)

    End Sub

    ''' <summary>
    ''' Handles a portfolio the user picked in the combo. It reads the NAME and port_id columns of
    ''' the chosen row, makes that portfolio current, saves the index, and reloads the work area
    ''' that curr_state names. State 2 reloads transactions filtered by the tradenav tab: 0 all, 1
    ''' buy, 2 sell. State 1 updates the import fields, state 3 reruns read_matched, and state 6
    ''' refreshes market indexes and holdings. Any other state only updates the label.
    ''' </summary>
    Private Sub PortCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortCombo.SelectionChangeCommitted
        Dim currItem As DataRowView = DirectCast(PortCombo.SelectedItem, DataRowView)
        curr_port_name = currItem("NAME").ToString()
        ' port_id goes through ToString and CInt, so a value that is not numeric throws here,
        ' after curr_port_name has already changed.
        curr_port_index = CInt(currItem("port_id").ToString())
        My.Settings.curr_port_index = curr_port_index
        My.Settings.Save()
        ToolStripLabel2.Text = curr_port_name

        If curr_state = 2 Then
            curr_state = 2
            If tradenav.SelectedIndex = 0 Then
                Me.Cursor = Cursors.WaitCursor
                show_current_windiw(curr_state)
                Disply_transactions("all")
                Me.Cursor = Cursors.Default
            ElseIf tradenav.SelectedIndex = 1 Then
                Me.Cursor = Cursors.WaitCursor
                show_current_windiw(curr_state)
                Disply_transactions("buy")
                Me.Cursor = Cursors.Default
            ElseIf tradenav.SelectedIndex = 2 Then
                Me.Cursor = Cursors.WaitCursor
                show_current_windiw(curr_state)
                Disply_transactions("sell")
                Me.Cursor = Cursors.Default
            End If

        ElseIf curr_state = 1 Then
            KryptonTextBox1.Text = curr_port_name
            KryptonTextBox15.Text = curr_port_name
            If impstep1Nav.SelectedIndex = 1 Then
                ' The first row of the online info table supplies the login (column 1) and the
                ' broker (column 0). If the table has no rows or a read fails, each Catch puts a
                ' fixed placeholder in its field instead.
                Dim infotable As DataTable = sqliteDAL.get_online_info(curr_port_index, dbFile)
                Try
                    KryptonTextBox16.Text = infotable.Rows(0)(1)
                Catch ex As Exception
                    KryptonTextBox16.Text = "ABC1234"
                End Try
                Try
                    onlinebrkComboBox.Text = infotable.Rows(0).Item(0)
                Catch ex As Exception
                    onlinebrkComboBox.Text = "Ameritrade"
                End Try

                trade_order = False
            End If

        ElseIf curr_state = 3 Then
            curr_state = 3
            KryptonPanel3.Visible = False
            Me.Cursor = Cursors.WaitCursor
            ' The matched trades are read before the page is switched, and the wait cursor covers
            ' both steps.
            read_matched()

            show_current_windiw(curr_state)
            Matchnav.SelectedIndex = 0
            Me.Cursor = Cursors.Default
        ElseIf curr_state = 6 Then
            Me.Cursor = Cursors.WaitCursor
            update_market_index(True)
            If KryptonCheckSet2.CheckedIndex = 3 Then
                update_current_holdings(True, True)
            Else
                update_current_holdings(True, False)
            End If
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Reacts to the left navigator tabs. Tab 1 opens reports (state 4): it expands the report
    ''' tree, selects its first leaf and fills both portfolio list boxes. Tab 0 moves PortCombo onto
    ''' the transactions page and shows the transaction window. Tab 2 opens tracking (state 6),
    ''' refreshes market indexes and holdings, and moves PortCombo onto the tracking page. Any other
    ''' tab only changes the splitter position.
    ''' </summary>
    Private Sub Leftnav_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Leftnav.SelectedPageChanged
        ' Page changes made before Iam_loaded is set are ignored, so the handler does nothing
        ' during start-up.
        If Iam_loaded = False Then
            Exit Sub
        End If

        If Leftnav.SelectedIndex = 1 Then

            curr_state = 4
            show_current_windiw(curr_state)
            KryptonSplitContainer1.SplitterDistance = 240
            reportsgroup.ValuesPrimary.Heading = "Gains and Losses"
            TreeView1.ExpandAll()
            TreeView1.Focus()
            ' Nodes(0).Nodes(0) throws if the tree has no root node or the first root has no
            ' child, so the report tree must already be built.
            TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)

            pop_port_listbox(Leftlist, rightlist)
            ' Each list gets a first selection only when it has items, so an empty list does not
            ' throw on Items(0).
            If rightlist.Items.Count > 0 Then
                rightlist.SelectedItem = rightlist.Items(0)
            End If
            If Leftlist.Items.Count > 0 Then
                Leftlist.SelectedItem = Leftlist.Items(0)
            End If
        ElseIf Leftnav.SelectedIndex = 0 Then
            KryptonSplitContainer1.SplitterDistance = 200
            ' A WinForms control has only one parent, so adding PortCombo here removes it from the
            ' tracking page where tab 2 puts it; the same combo travels between the two tabs.
            KryptonPage9.Controls.Add(PortCombo)
            Me.show_trans_window()
            KryptonCheckSet1.CheckedIndex = 1
        ElseIf Leftnav.SelectedIndex = 2 Then
            KryptonSplitContainer1.SplitterDistance = 200
            Me.Cursor = Cursors.WaitCursor

            curr_state = 6
            show_current_windiw(curr_state)

            KryptonButton14.Text = ("Market Indexes (" & CStr(Today) & " " & CStr(Now) & ")")
            Me.update_market_index(False)
            tracknav.SelectedIndex = 0
            KryptonCheckSet2.CheckedIndex = 3
            KryptonPage12.Controls.Add(PortCombo)

            If KryptonCheckSet2.CheckedIndex = 3 Then
                update_current_holdings(False, True)
            Else
                update_current_holdings(True, False)
            End If

            Me.Cursor = Cursors.Default


        Else
            KryptonSplitContainer1.SplitterDistance = 160
        End If
    End Sub
    ''' <summary>
    ''' Central switch for the main work area. It first resets shared UI: the help text font becomes
    ''' 12 point bold in its current face, the process button caption is restored, the clipboard and
    ''' combine menu items are disabled, and Print is hidden. Each state code then selects a
    ''' KryptonNavigator1 page and sets the wizard buttons, re-enabling only what that state needs.
    ''' The mapping is not sequential: 0 selects page 1, 2 selects page 3, 6 selects page 8, -1
    ''' selects page 10 and -4 selects page 15. An unlisted code keeps the current page but still
    ''' applies the resets.
    ''' </summary>
    Private Sub show_current_windiw(ByVal state As Integer)

        'Set the other sheets to invisiable
        Dim helpfont As System.Drawing.Font
        helpfont = helptext.Font

        ' A new Font is built from the current face on every call, so the size and style are
        ' forced each time whatever was set before.
        helptext.Font = New Font(helpfont.Name, 12, FontStyle.Bold)
        pButton.Text = "Process Trades->"
        CutToolStripMenuItem.Enabled = False
        CopyToolStripMenuItem.Enabled = False
        PasteToolStripMenuItem.Enabled = False
        SelectAllToolStripMenuItem.Enabled = False
        PrintToolStripMenuItem.Visible = False
        CombineSameDayTradesToolStripMenuItem.Enabled = False

        Select Case state

            Case -10
                KryptonNavigator1.SelectedIndex = 19
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
            Case -8
                KryptonNavigator1.SelectedIndex = 18
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
            Case -7
                KryptonNavigator1.SelectedIndex = 17
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
            Case -6
                KryptonNavigator1.SelectedIndex = 16
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
            Case -5
                KryptonNavigator1.SelectedIndex = 12
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
            Case -4
                KryptonNavigator1.SelectedIndex = 15
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False
                pButton.Visible = False

            Case -3
                KryptonNavigator1.SelectedIndex = 14
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False
                pButton.Visible = False
                fill_message("Simply Track Overview  ")
            Case -2
                KryptonNavigator1.SelectedIndex = 13
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False
                pButton.Visible = False
                fill_message("Create Portfolio ")
            Case -1
                KryptonNavigator1.SelectedIndex = 10
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False
                pButton.Visible = False
                fill_message("Create Portfolio ")
            Case 0
                KryptonNavigator1.SelectedIndex = 1
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                pButton.Visible = False
                fill_message("Use this window to setup your portfolio accounts, you can setup one account for each brokerage firm you trade with. You can combine all these accounts during TAX report generation. Note that cash, Online Broker name, account login are optional value, you can ignore then if you do not know.")
            ' State 1 is the import step, with the previous and next buttons. It is the only state
            ' that sets the help text colour, and the reset above does not restore that colour, so
            ' the blue stays for later states.
            Case 1
                KryptonNavigator1.SelectedIndex = 2
                pButton.Visible = False
                btnprev.Visible = True
                btnnext.Visible = True
                btnsavetrans.Visible = False

                helptext.ForeColor = Color.Blue
                fill_message("Import your trades into simply Track.Enter your file name, select the broker name, Also make sure you select the File type. After entering all the information click on next button on bottom right corner of this page ")
                CutToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem.Enabled = True
                PasteToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem.Enabled = True
            ' State 2 is the transaction editor: save and process buttons are shown, and all
            ' clipboard items, Print and combine-same-day-trades are enabled.
            Case 2
                KryptonNavigator1.SelectedIndex = 3
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = True
                pButton.Visible = True
                fill_message("These are your transactions; you can edit the trades by simply clicking on any field. Click on last row to add new trade. Select multiple trades and then right click -> delete trade to delete the trades. After working with trades make sure you click on save trades button and then click on process trades button.")
                CutToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem.Enabled = True
                PasteToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Visible = True
                CombineSameDayTradesToolStripMenuItem.Enabled = True
            ' State 3 is trade matching. It hides the process button but changes its caption to
            ' "Save and Proceed" and returns every matching navigator to its first page.
            Case 3
                KryptonNavigator1.SelectedIndex = 4
                pButton.Visible = False
                pButton.Text = "Save and Proceed"
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                Matchnav.SelectedIndex = 0
                matchnav1.SelectedIndex = 0
                Matchnav2.SelectedIndex = 0

                Try
                    ' The count boxes show each grid's row count minus one: a transaction grid
                    ' reporting 11 rows displays 10. The empty Catch leaves the previous text in
                    ' place if either read fails.
                    KryptonTextBox18.Text = CStr(transgrid.Rows.Count() - 1)
                    KryptonTextBox19.Text = CStr(Optiongrid.RowCount() - 1)
                Catch ex As Exception

                End Try


                ' Each visit to the matching page hides its second page and clears the
                ' expired-options flag, so both start in the same state every time.
                Matchnav.Pages(1).Visible = False

                isthere_expired_opt = False

                fill_message("Cilck on ""process trades button"" to perform trade matching, After successful trade matching click on Next button to review your matched trades. After review click on ""Save and Proceed"" to go to next step. ")

                KryptonButton10.Visible = False
                CutToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem.Enabled = True
                PasteToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Visible = True

            Case 4
                KryptonNavigator1.SelectedIndex = 5
                pButton.Visible = False
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                fill_message("Simply Track Reports")

            Case 5
                KryptonNavigator1.SelectedIndex = 6
                pButton.Visible = False
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                fill_message("Simply Track Wash Sale Reports")
            ' State 6 enables only Copy from the menu items disabled above, and it reuses the help
            ' message text of state 5.
            Case 6
                KryptonNavigator1.SelectedIndex = 8
                CopyToolStripMenuItem.Enabled = True
                pButton.Visible = False
                btnprev.Visible = False
                btnnext.Visible = False
                btnsavetrans.Visible = False

                fill_message("Simply Track Wash Sale Reports")
        End Select

    End Sub

End Class
