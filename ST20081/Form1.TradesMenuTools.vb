' Event handlers on the main form for the trade tools: pasting tab-separated clipboard text into
' the import grids, printing whichever grid is on screen, a year-end mark-to-market flow, same-day
' short sale conversion, database migration and pairing option rows with stock rows for exercise
' or assignment. Which grid a paste or print uses is chosen by the navigator's selected index and
' by curr_state, and every database call goes through dbFile and curr_port_index. The
' mark-to-market flow needs its buttons in order: KryptonButton39 fills mtmGrid, KryptonButton37
' writes downloaded prices into column 6, and KryptonButton38 applies every filled row. On the
' assignment screen, get_matched_all binds both grids, the selection handlers prefill the price
' boxes, and KryptonButton40 applies the pair and reloads both grids.
Imports System.Data
Imports System.Data.SQLite
Imports Microsoft.Office.Interop
Imports System.Globalization
Imports ST2008_1.SimplyTrack
Imports Microsoft.VisualBasic
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Pastes from the current cell down and to the right, one clipboard line per row and one
    ''' tab-separated field per column. For example, text "A&lt;tab&gt;B" then "C&lt;tab&gt;D"
    ''' pasted at row 5, column 2 writes A to (5,2), B to (5,3), C to (6,2) and D to (6,3). Index 1
    ''' of impnav1 targets Optiongrid and index 0 targets transgrid, the same mapping the print
    ''' handler uses.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Dim MyString As String
        Dim RowSplitter() As String
        Dim ColSplitter() As String
        Dim Rowindex As Integer
        Dim Colindex As Integer
        Dim currentRow As String
        If impnav1.SelectedIndex = 1 Then
            Try
                MyString = Clipboard.GetText
                RowSplitter = MyString.Split(vbLf)
                Rowindex = Optiongrid.CurrentCell.RowIndex
                Colindex = Optiongrid.CurrentCell.ColumnIndex
                For Each currentRow In RowSplitter
                    ' Pasting stops at the grid's last row or at the first empty line, so a
                    ' trailing newline writes nothing extra.
                    If Rowindex >= Optiongrid.RowCount OrElse currentRow.Length <= 0 Then
                        Exit For
                    End If
                    ColSplitter = currentRow.Split(vbTab)
                    For currentColindex As Integer = 0 To ColSplitter.GetLength(0) - 1
                        ' Fields past the last column are dropped, while the rest of the line is
                        ' still pasted.
                        If Colindex + currentColindex >= Optiongrid.ColumnCount Then
                            Exit For
                        End If
                        ' Each text field is converted to the cell's ValueType. A failed
                        ' conversion throws into the empty Catch, which ends the paste silently
                        ' and leaves the cells already written in place.
                        Optiongrid.Item(Colindex + currentColindex, Rowindex).Value = Convert.ChangeType(ColSplitter(currentColindex), Optiongrid.Item(Colindex + currentColindex, Rowindex).ValueType)
                    Next
                    Rowindex = Rowindex + 1
                Next
            Catch ex As Exception
            End Try
        End If
        ' This block repeats the Optiongrid paste for transgrid.
        If impnav1.SelectedIndex = 0 Then
            Try

                Dim MyString2 As String
                Dim RowSplitter2() As String
                Dim ColSplitter2() As String
                Dim Rowindex2 As Integer
                Dim Colindex2 As Integer
                Dim currentRow2 As String
                MyString2 = Clipboard.GetText
                RowSplitter2 = MyString2.Split(vbLf)
                Rowindex2 = transgrid.CurrentCell.RowIndex
                Colindex2 = transgrid.CurrentCell.ColumnIndex
                For Each currentRow2 In RowSplitter2
                    If Rowindex2 >= transgrid.RowCount OrElse currentRow2.Length <= 0 Then
                        Exit For
                    End If
                    ColSplitter2 = currentRow2.Split(vbTab)
                    For currentColindex2 As Integer = 0 To ColSplitter2.GetLength(0) - 1
                        If Colindex2 + currentColindex2 >= transgrid.ColumnCount Then
                            Exit For
                        End If
                        transgrid.Item(Colindex2 + currentColindex2, Rowindex2).Value = Convert.ChangeType(ColSplitter2(currentColindex2), transgrid.Item(Colindex2 + currentColindex2, Rowindex2).ValueType)
                    Next
                    Rowindex2 = Rowindex2 + 1
                Next
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub KryptonButton35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton35.Click
        PrintDGV.Print_DataGridView(Me.transgrid)
    End Sub


    ''' <summary>
    ''' Nothing is printed unless curr_state is 2 or 3 and a matching navigator index is selected.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Select Case curr_state
            Case 2
                If impnav1.SelectedIndex = 0 Then
                    PrintDGV.Print_DataGridView(Me.transgrid)
                ElseIf impnav1.SelectedIndex = 1 Then
                    PrintDGV.Print_DataGridView(Me.Optiongrid)

                End If
            Case 3
                ' Matchnav page 2 holds the three matched grids chosen by matchnav1, and page 3
                ' holds the two grids chosen by Matchnav2.
                If Matchnav.SelectedIndex = 2 Then

                    If matchnav1.SelectedIndex = 0 Then
                        PrintDGV.Print_DataGridView(Me.matchgridall)

                    ElseIf matchnav1.SelectedIndex = 1 Then
                        PrintDGV.Print_DataGridView(Me.matchgrid)

                    ElseIf matchnav1.SelectedIndex = 2 Then
                        PrintDGV.Print_DataGridView(Me.optmatchgrid)

                    End If
                End If
                If Matchnav.SelectedIndex = 3 Then
                    If Matchnav2.SelectedIndex = 0 Then
                        PrintDGV.Print_DataGridView(Me.umstockgrid)

                    ElseIf Matchnav2.SelectedIndex = 1 Then
                        PrintDGV.Print_DataGridView(Me.umoptgrid)

                    End If
                End If
        End Select

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Leftnav.SelectedIndex = 2
    End Sub

    Private Sub MTMReportingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MTMReportingToolStripMenuItem.Click
        show_current_windiw(-7)
        mtmNavigator.SelectedIndex = 0
        fill_message("Enter the MTM year and click on Next button. ")

    End Sub

    ''' <summary>
    ''' Applies mark-to-market to each filled row of mtmGrid. It relies on KryptonButton39 having
    ''' loaded the rows and, usually, on KryptonButton37 having set column 6.
    ''' </summary>
    Private Sub KryptonButton38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton38.Click
        Dim currprice As Double
        Dim trans_id As Integer
        Dim origtotal As Double
        Dim year As Integer
        year = (mtmyeartxt.Text)
        ' Stops at RowCount - 2 because KryptonButton39 leaves one blank row at the end of the
        ' grid.
        For i As Integer = 0 To mtmGrid.RowCount - 2

            Dim transdate As Date
            transdate = mtmGrid.Rows(i).Cells(2).Value
            trans_id = CInt(mtmGrid.Rows(i).Cells(4).Value)
            currprice = CDbl(mtmGrid.Rows(i).Cells(5).Value)
            ' Column 6 is empty until prices are downloaded or typed in, and CDbl of an empty cell
            ' value yields 0.
            origtotal = CDbl(mtmGrid.Rows(i).Cells(6).Value)

            adj_mtm_trades(dbFile, curr_port_index, mtmGrid.Rows(i).Cells(0).Value, mtmGrid.Rows(i).Cells(1).Value, transdate, mtmGrid.Rows(i).Cells(3).Value, trans_id, currprice, origtotal, year)
        Next
        MessageBox.Show("All securities are adjusted with MTM prices, you can run MTM reports now ")
    End Sub


    ''' <summary>
    ''' Loads the year's trades from get_mtm_trades into mtmGrid and switches mtmNavigator to its
    ''' second page.
    ''' </summary>
    Private Sub KryptonButton39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton39.Click
        Dim mtmtrans As DataTable
        Dim rindex As Integer
        Dim year As Integer
        rindex = 0
        year = (mtmyeartxt.Text)
        fill_message(" Click on download year end processes button above, you may also enter prices manually. After successful downloading the prices, click on Apply MTM process to  adjust the portfolio with Mart To Mark accounting.  ")

        mtmtrans = get_mtm_trades(dbFile, curr_port_index, year)
        If mtmtrans IsNot Nothing Then
            mtmGrid.Rows.Clear()
            ' The grid is kept one row ahead of the data. With three usable rows, RowCount goes 2,
            ' 3, 4, 5 and the final decrement leaves 4, which is three filled rows plus one blank
            ' row.
            mtmGrid.RowCount = 2
            mtmNavigator.SelectedIndex = 1
            For Each row As DataRow In mtmtrans.Rows
                ' Rows with an empty field 1 are skipped without using a grid row.
                If row(1) <> "" Then
                    ' Fields 0 and 1 are stored swapped in cells 1 and 0, and KryptonButton37 and
                    ' KryptonButton38 read the grid in this order.
                    mtmGrid.Rows(rindex).Cells(0).Value = row(1)
                    mtmGrid.Rows(rindex).Cells(1).Value = row(0)
                    mtmGrid.Rows(rindex).Cells(2).Value = row(2)
                    mtmGrid.Rows(rindex).Cells(3).Value = row(3)
                    mtmGrid.Rows(rindex).Cells(4).Value = row(4)
                    mtmGrid.Rows(rindex).Cells(5).Value = row(5)
                    rindex = rindex + 1
                    mtmGrid.RowCount = mtmGrid.Rows.Count + 1
                End If
            Next

        Else
            MessageBox.Show("Error in getting MTM Trades , Please run matched Trades before using this option")

        End If
        ' Runs on both branches, trimming the extra row added after the last filled row.
        mtmGrid.RowCount = mtmGrid.RowCount - 1
    End Sub

    ''' <summary>
    ''' Fills column 6 with a price for December 31 of the entered year for every filled row whose
    ''' column 4 is 0. Other rows, and rows where no price is returned, get 0.
    ''' </summary>
    Private Sub KryptonButton37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton37.Click
        Dim asddata As New cDownloadYahooData
        Dim row1 As ST2008_1.SimplyTrack.cDownloadYahooData.MTM_prices
        Dim rownum As Integer
        Dim volume As Short
        volume = 0
        Dim ydate As Date
        Dim MTMdate As String
        Me.Cursor = Cursors.WaitCursor
        Try
            MTMdate = "12/31/" + mtmyeartxt.Text
            ' ParseExact with "MM/dd/yyyy" needs a four-digit year in mtmyeartxt. Any other text
            ' throws and ends in the error message below.
            ydate = Date.ParseExact(MTMdate, "MM/dd/yyyy", CultureInfo.InvariantCulture)

            For rownum = 0 To mtmGrid.RowCount - 2

                If mtmGrid.Rows(rownum).Cells(4).Value = 0 Then

                    ' Column 0 holds what KryptonButton39 took from field 1 of the trade data.
                    row1 = asddata.get_mtm_info_from_yahoo(mtmGrid.Rows(rownum).Cells(0).Value, ydate)
                    If row1 IsNot Nothing Then
                        mtmGrid.Rows(rownum).Cells(6).Value = row1.YTD_Price
                    Else
                        mtmGrid.Rows(rownum).Cells(6).Value = 0
                    End If

                Else
                    mtmGrid.Rows(rownum).Cells(6).Value = 0

                End If


            Next
        Catch ex As Exception
            ' An exception stops the loop, so rows before the failing one keep their new prices.
            MessageBox.Show("Error in downloading prices, you can enter the trades manually ")
            Me.Cursor = Cursors.Default
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ShortSalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortSalesToolStripMenuItem.Click
        show_current_windiw(-8)
        KryptonLabel88.Visible = False
    End Sub

    ''' <summary>
    ''' The label is hidden first so that it shows only after a successful conversion. The checkbox
    ''' state is passed as the last argument to convert_short_tolong, and the two branches differ
    ''' only in that flag.
    ''' </summary>
    Private Sub KryptonButton36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton36.Click
        KryptonLabel88.Visible = False
        If KryptonCheckBox3.Checked = False Then
            If convert_short_tolong(dbFile, curr_port_index, False) Then
                fill_message("Convert same day Short Sales to Long is successful, click on matched trades buttom on the left screen to check your Trades ")
                KryptonLabel88.Visible = True
            Else
                fill_error("Error in conversion...Contact support@vendor.example")
            End If
        Else
            If convert_short_tolong(dbFile, curr_port_index, True) Then
                fill_message("Convert same day Short Sales to Long is successful, click on matched trades buttom on the left screen to check your Trades ")

                KryptonLabel88.Visible = True
            Else
                fill_error("Error in conversion...Contact support@vendor.example")
            End If
        End If
    End Sub

    Private Sub ConverST3OldToST3NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConverST3OldToST3NewToolStripMenuItem.Click
        ' On a False result nothing is shown.
        If migrate_db(dbFile) Then
            MessageBox.Show("Conversion is success")

        End If
    End Sub

    Private Sub KryptonTextBox44_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The grids are filled before modify_matched_for_assign_options runs, so they show the data as
    ''' read before that call.
    ''' </summary>
    Private Sub OptionExerciseAssignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionExerciseAssignToolStripMenuItem.Click
        show_current_windiw(-10)
        get_matched_all()
        modify_matched_for_assign_options(dbFile, curr_port_index)

    End Sub
    ''' <summary>
    ''' Binds the result of GetMatchedTransaction with flag 0 to assignstock and the result with
    ''' flag 1 to assignopt. ToTable gives each grid its own copy of the sorted rows.
    ''' </summary>
    Sub get_matched_all()
        Dim unmatched2, matched2 As DataTable
        Dim dataGrdviewDataTable, datagrdviewdatatable2 As DataTable
        Dim dataView, dataview2 As DataView
        matched2 = GetMatchedTransaction(curr_port_index, dbFile, 0)
        unmatched2 = GetMatchedTransaction(curr_port_index, dbFile, 1)
        ' Both the matched and the unmatched tables reach their grids sorted by Seq_num.
        dataView = New DataView(matched2, "", "Seq_num", DataViewRowState.CurrentRows)
        dataGrdviewDataTable = dataView.ToTable("port_view", False)

        Me.assignstock.DataSource = dataGrdviewDataTable
        hide_matched_columns(Me.assignstock, False)
        dataview2 = New DataView(unmatched2, "", "Seq_num", DataViewRowState.CurrentRows)
        datagrdviewdatatable2 = dataview2.ToTable("optport_view", False)
        Me.assignopt.DataSource = datagrdviewdatatable2
        hide_matched_columns(Me.assignopt, True)
        ' Column format "d" shows the date columns as short dates.
        Me.assignopt.Columns("Date Aquired").DefaultCellStyle.Format = "d"
        Me.assignopt.Columns("Date Sold").DefaultCellStyle.Format = "d"
        Me.assignstock.Columns("Date Aquired").DefaultCellStyle.Format = "d"
        Me.assignstock.Columns("Date Sold").DefaultCellStyle.Format = "d"

    End Sub

    ''' <summary>
    ''' Copies column 2 of the selected stock row into KryptonTextBox47 as the default stock price
    ''' for KryptonButton40. The empty Catch covers the case where there is no current cell, for
    ''' example while the grid is being rebound.
    ''' </summary>
    Private Sub assignstock_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles assignstock.SelectionChanged
        Dim rindex As Integer

        Try
            If Me.assignstock.CurrentCell.RowIndex >= 0 Then
                rindex = Me.assignstock.CurrentCell.RowIndex

                Me.KryptonTextBox47.Text = assignstock.Rows(rindex).Cells(2).Value
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the option grid, filling KryptonTextBox46.
    ''' </summary>
    Private Sub assignopt_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles assignopt.SelectionChanged
        Dim rindex As Integer

        Try
            If Me.assignopt.CurrentCell.RowIndex >= 0 Then
                rindex = Me.assignopt.CurrentCell.RowIndex

                Me.KryptonTextBox46.Text = assignopt.Rows(rindex).Cells(2).Value
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pairs the selected option row with the selected stock row by their column-0 ids. It passes
    ''' the prices in the two text boxes, which the user may edit after the selection handlers fill
    ''' them. It then reloads both grids so the change shows.
    ''' </summary>
    Private Sub KryptonButton40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton40.Click
        Dim oppindex, stockindex As Integer
        Dim optpricead, stockpricead As Double
        Dim optidad, stockiidad As Long
        oppindex = Me.assignopt.CurrentCell.RowIndex
        stockindex = Me.assignstock.CurrentCell.RowIndex

        ' CDbl throws on empty or non-numeric text, and the exception is not caught here.
        optpricead = CDbl(KryptonTextBox46.Text)
        stockpricead = CDbl(KryptonTextBox47.Text)
        optidad = CLng(assignopt.Rows(oppindex).Cells(0).Value)
        stockiidad = CLng(assignstock.Rows(stockindex).Cells(0).Value)
        assign_options(optidad, stockiidad, optpricead, stockpricead, curr_port_index, dbFile)
        get_matched_all()
    End Sub

    ''' <summary>
    ''' Same steps as opening the matched trades view, except that it lands on Matchnav page 2, the
    ''' page the print handler maps to the matchnav1 grids.
    ''' </summary>
    Private Sub KryptonButton42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton42.Click
        curr_state = 3
        Me.KryptonPanel3.Visible = False
        Me.KryptonButton10.Visible = False
        Me.Cursor = Cursors.WaitCursor
        read_matched()
        show_current_windiw(curr_state)
        Matchnav.SelectedIndex = 2
        Me.Cursor = Cursors.Default
        Me.pButton.Visible = True
    End Sub

    Private Sub KryptonButton41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton41.Click
        show_current_windiw(-3)

        ' Loads an RTF document through Getrtffile by the resource name given.
        OverviewRichTextBox.Rtf = Getrtffile("ST2008_1.opt_ea.rtf")
    End Sub

    ''' <summary>
    ''' Keeps the two checkboxes mutually exclusive. Unchecking the other box raises its handler,
    ''' but that handler does nothing when its own box is unchecked, so the events do not loop.
    ''' </summary>
    Private Sub stkonlyCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stkonlyCheckBox.CheckedChanged
        If stkonlyCheckBox.Checked = True Then
            If optonlyCheckBox.Checked = True Then
                optonlyCheckBox.Checked = False
            End If
        End If
    End Sub

    Private Sub optonlyCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optonlyCheckBox.CheckedChanged
        If optonlyCheckBox.Checked = True Then
            If stkonlyCheckBox.Checked = True Then
                stkonlyCheckBox.Checked = False
            End If
        End If
    End Sub
End Class
