' Handles the main form's menu, toolbar and option events. These cover creating, opening and
' copying the data file, creating portfolios, deleting open trades from the matching grids,
' exporting trades to CSV and switching the Krypton palette. Several handlers read or write shared
' form state (dbFile, curr_port_index, curr_port_name, combodt and My.Settings) and pass the
' database work to sqliteDAL. combodt is filled by populate_portcombo and then read by the three
' portfolio lookup functions, so those lookups see only the portfolio list as it was last loaded.
' Handlers that react to control changes check Iam_loaded first and do nothing until it is set.
Imports System.IO

Imports System.Data
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Switches the form to the matched-trades view after matching. State 3 is stored in curr_state
    ''' before show_current_windiw is called with it, and read_matched runs first so the data is
    ''' loaded before the view is shown. If Matchnav actually changes to page 2,
    ''' Matchnav_SelectedPageChanged fires and, once Iam_loaded is set, puts the matched-trades text
    ''' in helptext.
    ''' </summary>
    Sub show_matched()
        Me.Cursor = Cursors.WaitCursor

        curr_state = 3
        KryptonPanel3.Visible = False
        KryptonButton10.Visible = False
        Me.Cursor = Cursors.WaitCursor

        read_matched()
       

        show_current_windiw(curr_state)
        Matchnav.SelectedIndex = 2
        Me.Cursor = Cursors.Default
        Matchnav2.SelectedIndex = 0
        ' The cursor is restored before this message, so the wait cursor does not stay up while
        ' the box is open.
        MessageBox.Show("Stock/MF Trade successfully Closed ")

    End Sub

    
    ''' <summary>
    ''' Deletes the selected rows of the unmatched grid on screen: page 0 of Matchnav2 is
    ''' umstockgrid and page 1 is umoptgrid. The third argument to del_open_trades is False for
    ''' stocks and True for options. Each row is removed from the database first and only then from
    ''' the grid.
    ''' </summary>
    Private Sub DeleteAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllToolStripMenuItem.Click
        If Matchnav2.SelectedIndex = 0 Then
            ' Selected rows are copied into a list before any delete, because removing a grid row
            ' changes SelectedRows while it is being walked. The new-entry row is skipped. An
            ' error while collecting rows is caught by the outer Try and ends the branch with no
            ' message.
            Dim selectedcount As Integer = umstockgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            'Declare the List
            Dim listSelectedRows As New List(Of DataGridViewRow)
            'Add the selected rows to the list
            Try

                If selectedcount > 0 Then
                    Dim sb As New System.Text.StringBuilder

                    For i As Integer = 0 To selectedcount - 1

                        Dim row As DataGridViewRow = umstockgrid.SelectedRows(i)
                        If Not row.IsNewRow Then
                            listSelectedRows.Add(row)
                        End If
                    Next

                    ' delete them.
                    For Each row As DataGridViewRow In listSelectedRows
                        ' The grid row is removed only after del_open_trades returns, so a row
                        ' whose delete throws stays on screen. A message is shown and the loop
                        ' goes on with the later selected rows.
                        Try
                            sqliteDAL.del_open_trades(row, dbFile, False, curr_port_index)
                            umstockgrid.Rows.Remove(row)
                        Catch ex As Exception
                            MessageBox.Show("Error in deleting trade " & ex.Message)
                        End Try

                    Next

                End If
            Catch ex As Exception

            End Try

        End If
        If Matchnav2.SelectedIndex = 1 Then
            ' Same steps as the stock branch, for umoptgrid with the option flag True. The two Ifs
            ' are separate, but only one can match because SelectedIndex holds a single value.
            Dim selectedcount As Integer = umoptgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            'Declare the List
            Dim listSelectedRows As New List(Of DataGridViewRow)
            'Add the selected rows to the list
            Try

                If selectedcount > 0 Then
                    Dim sb As New System.Text.StringBuilder

                    For i As Integer = 0 To selectedcount - 1

                        Dim row As DataGridViewRow = umoptgrid.SelectedRows(i)
                        If Not row.IsNewRow Then
                            listSelectedRows.Add(row)
                        End If
                    Next

                    ' delete them.
                    For Each row As DataGridViewRow In listSelectedRows
                        Try
                            sqliteDAL.del_open_trades(row, dbFile, True, curr_port_index)
                            umoptgrid.Rows.Remove(row)
                        Catch ex As Exception
                            MessageBox.Show("Error in deleting trade " & ex.Message)
                        End Try

                    Next

                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Puts guidance for the Matchnav page now shown into helptext. Page 3 lists reasons for
    ''' unmatched trades, page 2 describes matched trades, and every other page explains the
    ''' matching steps. pButton is made visible on page 3, and no branch here hides it again.
    ''' </summary>
    Private Sub Matchnav_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Matchnav.SelectedPageChanged
        If Iam_loaded Then
            If Matchnav.SelectedIndex = 3 Then
                pButton.Visible = True

                fill_message("There are unmatched trades, validate these trades against your open trades, if they do not match with open trades then here are possible reasons " & ControlChars.NewLine & _
             "1." & ControlChars.Tab & "These are trades with no base line, simply track could not find corresponding buy trades for these trades.  " & ControlChars.NewLine & _
             "2." & ControlChars.Tab & "You did not check the ""stock split"" option on trade matching windows. " & ControlChars.NewLine & _
             "You can delete these trades by selecting the first cell and then right click and delete trade to delete the trades. " & ControlChars.NewLine & _
             "Note that deleting trades in this window also deletes your original trades in transaction tab too.  " & ControlChars.NewLine & _
             "If you think that these trades are not required just delete them.  " & ControlChars.NewLine)


            ElseIf Matchnav.SelectedIndex = 2 Then

                fill_message("These are your matched trades. During the trade matching Simply Track matches every sell trade with corresponding buy trade and vice versa. " & ControlChars.NewLine & _
                  "You cannot delete the matched trades. If you want to make changes change the original transaction not the matched trades ")

            Else
                fill_message("Cilck on ""process trades button"" to perfom trade matching, After successful trade matching click on Next button to review your matched trades. After review click on ""Save and Proceed"" to go to next step. ")

            End If
        End If
    End Sub

  
    ''' <summary>
    ''' These four buttons each apply one theme directly and do not store the choice in My.Settings.
    ''' set_my_style below uses the same mapping and also saves it.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003

    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black


    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        KryptonManager1.GlobalPalette = kryptonPaletteCustom
    End Sub

    ''' <summary>
    ''' The combo's index is passed to set_my_style as its style code, so the order of entries must
    ''' match the cases there. For example, index 3 gives Office2010Blue.
    ''' </summary>
    Private Sub StyleComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StyleComboBox.SelectedValueChanged
        If Iam_loaded Then
            set_my_style(Me.StyleComboBox.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Writes the password choice to the registry value is_password through Stregisty. A checked
    ''' box writes "0" and an unchecked box writes "1", both as strings.
    ''' </summary>
    Private Sub pwdCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pwdCheckBox.CheckedChanged

        If Iam_loaded Then
            Dim s As New SimplyTrack.Stregisty
            If Me.pwdCheckBox.Checked Then
                s.reg_set_datakey("is_password", "0")
            Else
                s.reg_set_datakey("is_password", "1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the box as 1 or 0 in show_neg and saves the settings at once, so the choice lasts
    ''' past a restart.
    ''' </summary>
    Private Sub shortCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shortCheckBox.CheckedChanged
        If Iam_loaded Then
            If Me.shortCheckBox.Checked Then
                My.Settings.show_neg = 1

            Else
                My.Settings.show_neg = 0

            End If
            My.Settings.Save()
        
        End If

    End Sub
   
    ''' <summary>
    ''' Copies the options page back into My.Settings, the reverse of
    ''' OptionsToolStripMenuItem1_Click, then opens the import window. trade_order is inverted: a
    ''' checked KryptonCheckBox5 stores 0, while checked boxes 4 and 6 store 1.
    ''' </summary>
    Private Sub KryptonButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton23.Click
        My.Settings.Precision = Precisiontxt.Text
        If KryptonCheckBox4.Checked Then
            My.Settings.parenthesis = 1
        Else
            My.Settings.parenthesis = 0
        End If
        If KryptonCheckBox5.Checked Then
            My.Settings.trade_order = 0
        Else
            My.Settings.trade_order = 1
        End If
        If KryptonCheckBox6.Checked Then
            My.Settings.smatch = 1
        Else
            My.Settings.smatch = 0
        End If
        My.Settings.detectper = detectper.Text

        Me.show_import_window()

 
    End Sub
    ''' <summary>
    ''' Applies a palette from a style code and stores that code: 0 is Office2007Blue, 1
    ''' ProfessionalOffice2003, 2 Office2010Black, 3 Office2010Blue and 4 kryptonPaletteCustom. Any
    ''' other value applies Office2007Blue, but the original code is still saved, so reloading it
    ''' falls to the same default.
    ''' </summary>
    Public Sub set_my_style(ByVal style As Integer)
        Select Case style

            Case 0
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue
            Case 1
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003
            Case 2
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black
            Case 3
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue
            Case 4
                KryptonManager1.GlobalPalette = kryptonPaletteCustom
            Case Else
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue
        End Select
        My.Settings.style = style
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Shows the options page (window code -1) and loads its controls from My.Settings. trade_order
    ''' 0 checks KryptonCheckBox5 and smatch 1 checks KryptonCheckBox6, matching what
    ''' KryptonButton23_Click writes. Any error while loading is caught and ignored, so controls
    ''' after the failing step keep their old values.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem1.Click
        Me.show_current_windiw(-1)
        Try
            If My.Settings.trade_order = 0 Then
                KryptonCheckBox5.Checked = True
            Else

                KryptonCheckBox5.Checked = False

            End If
            Precisiontxt.Text = My.Settings.Precision
            If My.Settings.smatch = 1 Then
                KryptonCheckBox6.Checked = True

            Else
                KryptonCheckBox6.Checked = False
            End If
            Me.detectper.Text = My.Settings.detectper

        Catch ex As Exception

        End Try
        

    End Sub

    ''' <summary>
    ''' fill_error and fill_message write to the same helptext box and differ only in colour, red
    ''' for errors and dark blue for guidance. Each call replaces the previous text.
    ''' </summary>
    Public Sub fill_error(ByVal message As String)
        Me.helptext.ForeColor = Color.Red
        helptext.Text = message
    End Sub

    Public Sub fill_message(ByVal message As String)
        Me.helptext.ForeColor = Color.DarkBlue
        helptext.Text = message

    End Sub

    
    ''' <summary>
    ''' Opens the compiled help file by its bare file name. If ShowHelp throws, the error text is
    ''' shown in a message box instead.
    ''' </summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Dim strHelpFile As String = "st3_0.chm"
        Dim eNavigator As HelpNavigator = HelpNavigator.Topic

        Try
            Help.ShowHelp(Me, strHelpFile, eNavigator)
        Catch ex As Exception
            MessageBox.Show("Error in help " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Shows window code -3 and loads the RTF overview from an embedded resource. The name given
    ''' must be the full manifest name, including its namespace prefix.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Me.show_current_windiw(-3)
        OverviewRichTextBox.Rtf = Getrtffile("ST2008_1.ST_overview3.rtf")


    End Sub
    ''' <summary>
    ''' Reads an embedded resource of the entry assembly as text. If no resource has that name,
    ''' GetManifestResourceStream returns Nothing and the StreamReader constructor throws, and
    ''' nothing here catches it. Using closes the reader and its stream after ReadToEnd.
    ''' </summary>
    Private Function Getrtffile(ByVal strIdentifier As String) As String
        Using strmReader As StreamReader = New StreamReader(System.Reflection.Assembly.GetEntryAssembly.GetManifestResourceStream(strIdentifier))
            Return strmReader.ReadToEnd
        End Using
    End Function

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Asks for a CSV path, starting in My Documents with the name stexport_ followed by today's
    ''' two-digit month, two-digit day and four-digit year, joined by underscores. An existing file
    ''' is replaced only after a Yes. export_tradesto_excel then writes stock trades from transgrid
    ''' and option trades from Optiongrid.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Simply Track files(*.csv)|*.csv"
        Dim ds As String = Format(Today, "MM_dd_yyyy")
        SaveFileDialog1.FileName = "stexport_" & ds
        SaveFileDialog1.DefaultExt = ".csv"
        SaveFileDialog1.Title = "Export simply track Data to excel"

        Dim result As Windows.Forms.DialogResult = SaveFileDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                Dim dr As DialogResult
                dr = MessageBox.Show("File Already Exists, Do you Want To Over Write?", " File Already Exists", MessageBoxButtons.YesNo)
                If dr <> DialogResult.Yes Then
                    Exit Sub

                End If

            End If
            Me.export_tradesto_excel(SaveFileDialog1.FileName, transgrid, Optiongrid)
        End If

    End Sub
    ''' <summary>
    ''' Writes one header line, then one comma-separated line per trade, stock rows first and option
    ''' rows after, into a single file opened for overwrite. Values are joined without quoting, so
    ''' no field may contain a comma.
    ''' </summary>
    Sub export_tradesto_excel(ByVal fname As String, ByVal dgv As DataGridView, ByVal odgv As DataGridView)
        Try
            Dim sw As StreamWriter = New StreamWriter(fname, False)
            Dim s2 As String = ""
            'Write a line of text
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim act, sym As String
            Dim tdate As DateTime
            Dim qty As Double
            Dim price, comm, sfee As Double
            s2 = "Date,Action,Symbol,Qty,Price,Commision,Sec Fee"
            sw.WriteLine(s2)
            ' Rows.Count - 2 leaves out the last grid row. For a grid showing 3 trades plus its
            ' new-entry row, Count is 4 and j runs 0 to 2. Stock columns are read as 1 symbol, 2
            ' qty, 3 date, 4 action, 5 price, 6 commission and 7 fee, then written in header
            ' order.
            For j = 0 To dgv.Rows.Count - 2 'for every row
                ' A row whose cells cannot be read or converted shows a message and is left out of
                ' the file. The loop then goes on, so each bad row gives its own message box.
                Try
                    sym = dgv.Item(1, j).Value
                    act = dgv.Item(4, j).Value
                    tdate = dgv.Item(3, j).Value
                    qty = dgv.Item(2, j).Value
                    price = dgv.Item(5, j).Value
                    comm = dgv.Item(6, j).Value
                    sfee = dgv.Item(7, j).Value

                    s2 = tdate & "," & act & "," & sym & "," & qty & "," & price & "," & comm & "," & sfee
                    sw.WriteLine(s2)  'append data to end of line
                Catch ex As Exception
                    MessageBox.Show("Error in exporting stock trades " & ex.Message)

                End Try


                s2 = "" 'clear the line
                'go to next line
            Next

            s2 = ""
            ' Option rows use the same -2 bound. Columns 6 trade date, 7 action, 5 qty, 8 price, 9
            ' commission and 10 fee go into the same seven CSV columns as stock rows.
            For j = 0 To odgv.Rows.Count - 2
                Try
                    ' Builds the option description from the symbol, the column-3 date as a
                    ' three-letter month followed by a two-digit year, then columns 4 and 2, all
                    ' separated by spaces.
                    sym = odgv.Item(1, j).Value & " " & Format(odgv.Item(3, j).Value, "MMM") & Format(odgv.Item(3, j).Value, "yy") & " " & odgv.Item(4, j).Value & " " & odgv.Item(2, j).Value
                    act = odgv.Item(7, j).Value
                    tdate = odgv.Item(6, j).Value
                    qty = odgv.Item(5, j).Value
                    price = odgv.Item(8, j).Value
                    comm = odgv.Item(9, j).Value
                    sfee = odgv.Item(10, j).Value

                    s2 = tdate & "," & act & "," & sym & "," & qty & "," & price & "," & comm & "," & sfee
                    sw.WriteLine(s2)  'append data to end of line
                Catch ex As Exception
                    MessageBox.Show("Error in exporting Option trades " & ex.Message)

                End Try

                s2 = "" 'clear the line
            Next

            ' Closing flushes the buffered lines to disk before the success message appears.
            sw.Close()
            MsgBox("Trades successfully exported !, you can open the exported trades in Excel file ")
        Catch ex2 As Exception
            MessageBox.Show("Error occured while writing to the file." & ex2.ToString)
        Finally
            'Close the file
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a sample of two trades, a buy and a sell of 100 shares of one symbol in lot 1, plus
    ''' one portfolio row with port_id 1. It passes them to make_sample_file for tradesFile.
    ''' newSt_dataset is pointed at the same DataSet object as DataSet11, so the new DataSet it was
    ''' created with is dropped and DataSet11 itself keeps the sample rows.
    ''' </summary>
    Sub make_datafile()
        Dim st_trans As DataTable = DataSet11.Tables("Trans")
        Dim st_port As DataTable = DataSet11.Tables("Portfolio")
        Dim xdal As New SimplyTrackDAL.xmldal
        Dim rt As DataRow = st_trans.NewRow()
        rt.Item("Lot_num") = "1"
        rt.Item("Symbol") = "msft"
        rt.Item("Tdate") = "01/01/2009"
        rt.Item("Action") = "Buy"
        rt.Item("Qty") = "100"
        rt.Item("Price") = "23.5"
        rt.Item("Commision") = "0.0"
        rt.Item("port_id") = "1"

        st_trans.Rows.Add(rt)
        Dim rt1 As DataRow = st_trans.NewRow()
        rt1.Item("Lot_num") = "1"
        rt1.Item("Symbol") = "msft"
        rt1.Item("Tdate") = "01/10/2009"
        rt1.Item("Action") = "Sell"
        rt1.Item("Qty") = "100"
        rt1.Item("Price") = "24.5"
        rt1.Item("Commision") = "0.0"
        rt1.Item("port_id") = "1"
        st_trans.Rows.Add(rt1)
        Dim rp As DataRow = st_port.NewRow()
        rp.Item("port_id") = "1"
        rp.Item("port_name") = "Sample Portfolio"
        rp.Item("Creation_date") = "01/01/2009"
        rp.Item("Init_cash") = "1000"
        rp.Item("Curr_cash") = "100"
        st_port.Rows.Add(rp)
        Dim newSt_dataset As New DataSet
        newSt_dataset = DataSet11
        xdal.make_sample_file(tradesFile, newSt_dataset)


    End Sub
    ''' <summary>
    ''' Creates a portfolio from the account-setup fields when acctnav is on page 0, then moves
    ''' acctnav one page forward, wrapping from the last page to page 0. With 3 pages, index 2 goes
    ''' to 0. On page 1 it only moves forward.
    ''' </summary>
    Private Sub crerate_newporfolio()
        Dim created As Boolean = False
        Select Case acctnav.SelectedIndex
            Case 0  'Create simply track account setup
                Dim port_name As String = Me.KryptonTextBox3.Text
                ' The cash text is converted implicitly to Double, so it must hold a number. The
                ' same value is passed twice to createport.
                Dim cash As Double = KryptonTextBox4.Text
                Dim cash_date As String = KryptonTextBox9.Text
                Dim base_c As String = binfoComboBox.SelectedItem

                Dim port_id As Integer
                ' An existing name is replaced only after a Yes. The old portfolio is deleted by
                ' name and by the id from get_port_index_fromname before the new id is worked out.
                If Me.is_curr_port_exists(port_name) Then
                    Dim dr As DialogResult
                    dr = MessageBox.Show("Portfolio Already Exists, Do you Want To Over Write?", " File Already Exists", MessageBoxButtons.YesNo)
                    If dr <> DialogResult.Yes Then
                        Exit Sub
                    End If
                    sqliteDAL.deleteport(dbFile, port_name, Me.get_port_index_fromname(port_name))

                End If
                ' The new id is one more than get_max_port_id returns, so a result of 4 gives id
                ' 5.
                port_id = sqliteDAL.get_max_port_id(dbFile) + 1

                ' Only on success is the new id made current, both in the field and in
                ' My.Settings. The combo is reloaded before the name lookup because
                ' get_port_name_fromindex searches combodt.
                If sqliteDAL.createport(dbFile, port_id, port_name, cash, cash, base_c, cash_date) Then
                    My.Settings.curr_port_index = port_id
                    curr_port_index = port_id
                    My.Settings.Save()
                    Me.populate_portcombo(curr_port_index)
                    curr_port_name = Me.get_port_name_fromindex(curr_port_index)
                    created = True
                    ToolStripLabel2.Text = curr_port_name
                End If

            Case 1
              
               
        End Select
        If Me.acctnav.SelectedIndex = Me.acctnav.Pages.Count - 1 Then
            Me.acctnav.SelectedIndex = 0
        Else
            Me.acctnav.SelectedIndex = Me.acctnav.SelectedIndex + 1
        End If
        If created Then
            MessageBox.Show("Portfolio  Successfully created ")
        End If
    End Sub

    ''' <summary>
    ''' Reloads combodt from the database and binds the combo to it, showing NAME with port_id as
    ''' the value, then selects the row whose port_id equals the argument. When no list comes back,
    ''' the combo is cleared and combodt stays Nothing. get_port_name_fromindex catches the
    ''' resulting error and returns Nothing.
    ''' </summary>
    Private Sub populate_portcombo(ByVal curr_port_index As String)
        combodt = sqliteDAL.GetPortnames(dbFile)
        If Not combodt Is Nothing Then
            With Me.PortCombo
                .DataSource = combodt
                .DisplayMember = "NAME"
                .ValueMember = "port_id"
                .SelectedIndex = Me.get_port_index(curr_port_index)
            End With
        Else
            Me.PortCombo.Items.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Returns the zero-based position in combodt of the row whose port_id equals the argument. For
    ''' port_ids 3, 5 and 7, an argument of 5 gives 1. With no match the loop ends without a Return,
    ''' so the function yields the Integer default 0 and the first portfolio is selected.
    ''' </summary>
    Private Function get_port_index(ByVal curr_port_index) As Integer

        Dim index As Integer = 0
        
        For Each row As DataRow In combodt.Rows
            If row.Item("port_id") = curr_port_index Then
                Return index
            End If
            index = index + 1
        Next
    End Function
    ''' <summary>
    ''' Returns the NAME of the combodt row with a matching port_id. It returns Nothing when no row
    ''' matches or when combodt cannot be walked, for example when it is Nothing.
    ''' </summary>
    Private Function get_port_name_fromindex(ByVal curr_port_index) As String

        Try
            For Each row As DataRow In combodt.Rows
                If row.Item("port_id") = curr_port_index Then
                    Return row.Item("NAME").ToString

                End If
            Next
        Catch ex As Exception
            
        End Try
        Return Nothing

    End Function


    ''' <summary>
    ''' Finds a portfolio by name, ignoring case and surrounding spaces, so " growth " matches
    ''' "Growth". It returns the port_id, not the position, and returns 0 when no name matches.
    ''' </summary>
    Private Function get_port_index_fromname(ByVal curr_port_name) As Integer
        Dim index As Integer = 0

        For Each row As DataRow In combodt.Rows
            If row.Item("NAME").ToString.ToUpper.Trim = curr_port_name.ToString.ToUpper.Trim Then
                Return row.Item("port_id")

            End If
        Next
        Return 0

    End Function


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toolbar buttons are told apart by their tooltip text, so changing the New or Open tooltip
    ''' stops that button from working here. Other items are ignored.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
        Dim item As String = e.ClickedItem.ToolTipText
        If item = "New" Then
            create_new_datafile()
        ElseIf item = "Open" Then
            open_data_file()
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        create_new_datafile()

    End Sub
    ''' <summary>
    ''' Creates an empty data file at a chosen path through sqliteDAL. On success it makes that file
    ''' current, stores it in My.Settings and resets the current portfolio to id 0. The name lookup
    ''' for id 0 gives Nothing unless combodt has a row with port_id 0.
    ''' </summary>
    Sub create_new_datafile()
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Simply Track files(*.std)|*.std"
        Dim ds As String = Format(Today, "MM_dd_yyyy")
        SaveFileDialog1.FileName = "st_" & ds
        SaveFileDialog1.DefaultExt = ".std"
        SaveFileDialog1.Title = "Create New Simply Track Data File"

        Dim result As Windows.Forms.DialogResult = SaveFileDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            If sqliteDAL.create_new_file(SaveFileDialog1.FileName) Then
                MessageBox.Show("Your Simply Track Data File  Successfully Created" & ControlChars.NewLine & _
                                "Click on account setup button on left to start setting up your portfolios", "Simply Track File Create")
                dbFile = SaveFileDialog1.FileName
                My.Settings.dbfile = dbFile
                My.Settings.Save()
                curr_port_index = 0
                Me.populate_portcombo(curr_port_index)
                curr_port_name = Me.get_port_name_fromindex(curr_port_index)
                ToolStripLabel2.Text = curr_port_name

            End If
            ' These steps run whenever the dialog is confirmed, even if create_new_file returned
            ' False. In that case the title shows the previous dbFile, and the navigators still
            ' return to their first pages.
            Me.Text = "Simply Track ( " & dbFile & " )"
            Me.acctnav.SelectedIndex = 0
            Me.impstep1Nav.NavigatorMode = NavigatorMode.Panel
            Me.KryptonNavigator1.SelectedIndex = 0
            Me.Leftnav.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Copies the current data file to a new path and leaves dbFile unchanged, so work goes on in
    ''' the original file and the copy must be opened to be used. Overwrite is confirmed once here,
    ''' and Copy is then told to overwrite.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Simply Track files(*.std)|*.std"
        Dim ds As String = Format(Today, "MM_dd_yyyy")
        SaveFileDialog1.FileName = "st_" & ds
        SaveFileDialog1.Title = "Save as Simply Track Data File"
        Dim result As Windows.Forms.DialogResult = SaveFileDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                Dim dr As DialogResult
                dr = MessageBox.Show("Simply Track File Already Exists, Do you Want To Over Write?", " File Already Exists", MessageBoxButtons.YesNo)
                If dr <> DialogResult.Yes Then
                    Exit Sub
                End If

            End If
            Try
                System.IO.File.Copy(dbFile, SaveFileDialog1.FileName, True)
                MessageBox.Show("Your Simply Track file is saved to " & SaveFileDialog1.FileName & " You can open this file using File->Open")
            Catch ex As Exception
                MessageBox.Show("Error in copying ST file " & ex.Message)
            End Try

        End If
    End Sub

  
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        open_data_file()
    End Sub

   
End Class
