' Saves the stock and option trade tables of the shared `tds` DataSet for the current portfolio,
' and clears stored trades when an update leaves a table empty. It fetches split records for each
' traded symbol from the Yahoo download class into `splitgrid` and `curr_splits`, lets the user
' edit and save them, and folds them into one cumulative ratio for a symbol and date.
' `find_split_info` needs the `trans_sym` table loaded first, and `save_split_info` rebuilds
' `curr_splits` from the grid before storing it. The rest handles name changes, validation and
' defaults for `transgrid`, clipboard copy and paste for the trade and option grids, and moving a
' row up.
Imports System.Data.SQLite
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports Microsoft.Office.Interop


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Each of the four steps has its own Try, so a failure in one only shows a message and the
    ''' later steps still run. `updflag` goes to validation and insert, and also decides whether an
    ''' emptied table clears the stored trades.
    ''' </summary>
    Private Sub save_trans(ByVal updflag As Boolean)
        Try
            If tds.Tables("trans").Rows.Count > 0 Then
                ' The third argument tells `validate_imported_trades` which trade table it gets: 1
                ' for stock trades here, 2 for option trades below.
                validate_imported_trades(tds.Tables("trans"), updflag, 1)
                ' AcceptChanges runs after validation and before the insert, so the table reaches
                ' `insTransaction` with its row states reset.
                tds.Tables("trans").AcceptChanges()
                insTransaction(curr_port_index, dbFile, tds.Tables("trans"), updflag)
            End If
        Catch ex As Exception
            MessageBox.Show("Error in Saving the Stock Trades " & ex.Message)
        End Try
        Try
            If tds.Tables("opttrans").Rows.Count > 0 Then
                validate_imported_trades(tds.Tables("opttrans"), updflag, 2)
                tds.Tables("opttrans").AcceptChanges()
                insoptTransaction(curr_port_index, dbFile, tds.Tables("opttrans"), updflag)
            End If
        Catch ex As Exception
            MessageBox.Show("Error in Saving option Trades " & ex.Message)
        End Try

        Try
            ' An empty stock table deletes the stored stock trades only in update mode; on a first
            ' save an empty table leaves the database as it is.
            If updflag = True And tds.Tables("trans").Rows.Count <= 0 Then
                delTransaction(curr_port_index, dbFile)
            End If
        Catch ex As Exception
            MessageBox.Show("Error in deleting the Stock Trades " & ex.Message)
        End Try
        Try
            If updflag = True And tds.Tables("opttrans").Rows.Count <= 0 Then
                deloptTransaction(curr_port_index, dbFile)
            End If
        Catch ex As Exception
            MessageBox.Show("Error in deleting option Trades " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' The Precision setting gives the decimals for the currency format of the Fee and Commision
    ''' columns. Example: Precision 4 gives "C4", while 0 or a negative value falls back to "C2".
    ''' Both columns must exist under those names.
    ''' </summary>
    Private Sub format_transgrid(ByVal mygrid As DataGridView)

        Dim entry_precision As Integer = My.Settings.Precision
        Dim format_string As String

        If (entry_precision > 0) Then
            format_string = "C" & entry_precision
        Else
            format_string = "C2"
        End If
        With mygrid.DefaultCellStyle
            .Font = New Font("Tahoma", 8)
        End With

        With mygrid
            .Columns("Fee").DefaultCellStyle.Format = format_string
            .Columns("Commision").DefaultCellStyle.Format = format_string

        End With


    End Sub


    Private Sub CorporateActionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorporateActionsToolStripMenuItem.Click
        show_current_windiw(-5)
    End Sub

    Private Sub KryptonButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton18.Click
        find_split_info()

    End Sub
    ''' <summary>
    ''' For each distinct symbol in `trans_sym`, this fills `splitgrid` with symbol, "r1:r2", date
    ''' and ratio, and adds the same records to `curr_splits` in the same order. If `trans_sym` is
    ''' not loaded, ToTable throws, and the user is told to open the transaction tab first.
    ''' </summary>
    Sub find_split_info()

        Dim syms As DataTable

        Dim k As Short
        Dim split_obj As New ST2008_1.SimplyTrack.cDownloadYahooData
        Dim splits As List(Of ST2008_1.SimplyTrack.cDownloadYahooData.split)
        Dim thissplit As ST2008_1.SimplyTrack.cDownloadYahooData.split


        k = 0
        Try
            ' ToTable with distinct set to True, keeping only the symbol column, gives one row per
            ' symbol, so each symbol is downloaded once.
            syms = tds.Tables("trans_sym").DefaultView.ToTable("symbol", True, "symbol")

        Catch ex As Exception
            MessageBox.Show("Transactions not loaded, click on transaction tab on left  and then run stock splits")
            Exit Sub
        End Try


        ' Both the list and the grid are cleared, so row k of the grid and entry k of
        ' `curr_splits` hold the same split.
        curr_splits.Clear()

        splitgrid.Rows.Clear()

        ' The grid starts with two rows, so row k always exists while filling, and each filled row
        ' adds one more. Example: two splits found take RowCount from 2 to 4, and the decrement
        ' after the loop leaves 3.
        splitgrid.RowCount = 2

        If tds.Tables("trans_sym").Rows.Count > 0 Then

            For Each row As DataRow In syms.Rows

                ' The pseudo-symbol "ALL" in the symbol list is skipped and never sent for
                ' download.
                If row(0) <> "ALL" Then
                    KryptonLabel47.Visible = True
                    KryptonLabel47.Text = "Retriving split info for " & row(0)
                    ' DoEvents lets the status label repaint between downloads, which block the UI
                    ' thread.
                    System.Windows.Forms.Application.DoEvents()

                    splits = split_obj.get_split_info_from_yahoo(row(0))

                    If splits IsNot Nothing Then
                        For Each thissplit In splits
                            ' Entries with an empty symbol fill no row and do not enter
                            ' `curr_splits`.
                            If thissplit.symbol <> "" Then
                                splitgrid.Rows(k).Cells(0).Value = thissplit.symbol
                                splitgrid.Rows(k).Cells(1).Value = thissplit.r1 & ":" & thissplit.r2
                                splitgrid.Rows(k).Cells(2).Value = thissplit.splitdate
                                splitgrid.Rows(k).Cells(3).Value = thissplit.ratio
                                k += 1
                                splitgrid.RowCount += 1

                                curr_splits.Add(thissplit)
                            End If

                        Next
                    End If
                End If

            Next
            ' This decrement runs only when `trans_sym` has rows; with no rows the grid keeps its
            ' two rows.
            splitgrid.RowCount -= 1
        End If

        KryptonLabel47.Visible = False

    End Sub
    Private Sub KryptonButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton19.Click

        save_split_info()


        MessageBox.Show("All splits are recorded into database, now click on matched trade button on left and check adjust splits  to apply the splits ")

    End Sub
    ''' <summary>
    ''' Every grid row, including user edits, becomes a split in `curr_splits`, and the list goes to
    ''' `sqliteDAL.save_split_info` for the current portfolio. The grid's ratio column is not read:
    ''' the ratio is recomputed from the "r1:r2" text.
    ''' </summary>
    Sub save_split_info()

        Dim i As Integer
        Dim thissplit As ST2008_1.SimplyTrack.cDownloadYahooData.split
        Dim symarr() As String
        Dim splitvar As Object

        curr_splits.Clear()

        For i = 0 To splitgrid.RowCount - 1
            thissplit = New ST2008_1.SimplyTrack.cDownloadYahooData.split
            thissplit.symbol = splitgrid.Rows(i).Cells(0).Value

            splitvar = splitgrid.Rows(i).Cells(1).Value
            ' A cell that is empty, has no colon or holds non-integers falls back to 1:1. That
            ' gives a ratio of 1, which has no effect when multiplied into a cumulative ratio.
            Try
                symarr = splitvar.ToString.Split(":")
                thissplit.r1 = CInt(symarr(0))
                thissplit.r2 = CInt(symarr(1))
            Catch ex As Exception
                thissplit.r1 = 1
                thissplit.r2 = 1
            End Try
            thissplit.splitdate = splitgrid.Rows(i).Cells(2).Value
            ' Example: "2:1" gives r1 = 2, r2 = 1 and a ratio of 2; "1:4" gives 0.25.
            thissplit.ratio = thissplit.r1 / thissplit.r2
            curr_splits.Add(thissplit)
        Next

        Call sqliteDAL.save_split_info(dbFile, curr_port_index, curr_splits)
    End Sub

    ''' <summary>
    ''' Returns the product of the ratios of all splits for `sym` dated on or after `bdate`,
    ''' comparing symbols without regard to case. Example: 2:1 and 3:2 splits after a buy date give
    ''' 2 × 1.5 = 3, while a split before the date is ignored. Any exception returns 1, which means
    ''' no adjustment.
    ''' </summary>
    Private Function adjust_split_info_one(ByVal bdate As Date, ByVal sym As String) As Double

        Dim i As Integer
        Dim thissplit As ST2008_1.SimplyTrack.cDownloadYahooData.split

        Dim ratio As Double
        ratio = 1
        Try
            ' The grid is read only while `curr_splits` is empty. Once the list has entries it is
            ' the only source, so grid edits count only after `save_split_info` rebuilds the list.
            If curr_splits.Count = 0 Then
            For i = 0 To splitgrid.RowCount - 1

                If UCase(sym) = UCase(splitgrid.Rows(i).Cells(0).Value) Then

                    If splitgrid.Rows(i).Cells(2).Value >= bdate Then
                        ratio = ratio * splitgrid.Rows(i).Cells(3).Value
                    End If

                End If

            Next
            End If
            For Each thissplit In curr_splits
                If UCase(sym) = UCase(thissplit.symbol) Then
                    If thissplit.splitdate >= bdate Then
                        ratio = ratio * thissplit.ratio
                    End If
                End If

            Next

            Return ratio

        Catch ex As Exception
            Return 1
        End Try

    End Function

    ''' <summary>
    ''' Each row of `namechangeDataGrid` is passed to `namechange` for the current portfolio: column
    ''' 1, then column 2, then the date in column 0. A row whose cells fail to convert stops the run
    ''' with a message, but rows before it have already been applied.
    ''' </summary>
    Private Sub KryptonButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton26.Click
        Dim i As Integer
        Dim s As String, s1 As String
        Dim d1 As Date

        For i = 0 To namechangeDataGrid.RowCount - 1

            Try
                s1 = namechangeDataGrid.Rows(i).Cells(1).Value
                s = namechangeDataGrid.Rows(i).Cells(2).Value
                d1 = namechangeDataGrid.Rows(i).Cells(0).Value
            Catch ex As Exception
                MessageBox.Show("Error in data entered, make sure date is mm/dd/yyyy format")
                Exit Sub

            End Try


            namechange(dbFile, curr_port_index, s1, s, d1)
        Next

        MessageBox.Show("All names changes successfully applied..")

    End Sub

    ''' <summary>
    ''' An empty Symbol sets the row error and cancels validation, which keeps focus in the cell.
    ''' The uppercasing below runs whether or not the check failed.
    ''' </summary>
    Private Sub transgrid_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles transgrid.CellValidating

        If transgrid.Columns(e.ColumnIndex).Name = "Symbol" Then
            If Not e.FormattedValue Is Nothing AndAlso String.IsNullOrEmpty(e.FormattedValue.ToString()) Then

                transgrid.Rows(e.RowIndex).ErrorText = "Symbol must not be empty"

                MessageBox.Show("Symbol must not be empty", "Simply track", MessageBoxButtons.RetryCancel)

                e.Cancel = True
            End If
            ' This uppercases the Symbol cell being validated.
            If transgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value IsNot Nothing Then transgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = transgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToUpper

        End If

    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog. Only errors in the Tdate
    ''' column show a message; all others pass silently.
    ''' </summary>
    Private Sub transgrid_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles transgrid.DataError
        Try
            If e.ColumnIndex >= 0 Then
                If Not e.Exception Is Nothing Then
                    If transgrid.Columns(e.ColumnIndex).Name = "Tdate" Then
                        MessageBox.Show("Date value must be Valid.")
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This one handler serves both content clicks and the end of an edit. It clears the row error
    ''' left by the Symbol check, and the Try swallows a row index that is out of range.
    ''' </summary>
    Private Sub transgrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles transgrid.CellContentClick, _
        transgrid.CellEndEdit

        Try
            transgrid.Rows(e.RowIndex).ErrorText = String.Empty
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The first three columns are hidden outside the Try, so a missing one throws. The
    ''' state-dependent columns are inside the Try: state 1 hides `is_option`, and state 2 hides
    ''' `mapped` and `mapleft`.
    ''' </summary>
    Private Sub transgrid_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles transgrid.DataBindingComplete
        transgrid.Columns("TYPE").Visible = False
        transgrid.Columns("Port_id").Visible = False
        transgrid.Columns("NAME").Visible = False
        Try

            If curr_state = 1 Then
                transgrid.Columns("is_option").Visible = False
            End If
            If curr_state = 2 Then
                transgrid.Columns("mapped").Visible = False
                transgrid.Columns("mapleft").Visible = False
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' A new row is prefilled from the last data row at `Rows.Count - 2`, because the final row is
    ''' the new row itself, and only when at least one data row exists. Column positions differ by
    ''' `curr_state`: in state 2 Lot_num, Symbol, Qty and Tdate come from columns 0 to 3; in state 1
    ''' Lot_num is in column 1, Tdate in 2, Symbol in 3, Qty in 7 and Commision in 8. Example: a
    ''' previous Lot_num of 5 gives 6.
    ''' </summary>
    Private Sub transgrid_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles transgrid.DefaultValuesNeeded
        With e.Row
            If transgrid.Rows.Count >= 2 Then

                If curr_state = 2 Then

                    .Cells("Type").Value = 0

                    .Cells("Port_id").Value = curr_port_index

                    .Cells("Lot_num").Value = transgrid(0, transgrid.Rows.Count - 2).Value + 1

                    .Cells("Symbol").Value = transgrid(1, transgrid.Rows.Count - 2).Value
                    .Cells("Tdate").Value = transgrid(3, transgrid.Rows.Count - 2).Value
                    .Cells("Qty").Value = transgrid(2, transgrid.Rows.Count - 2).Value
                    .Cells("Fee").Value = 0
                ElseIf curr_state = 1 Then

                    .Cells("Type").Value = 0

                    .Cells("Port_id").Value = curr_port_index

                    .Cells("Lot_num").Value = transgrid(1, transgrid.Rows.Count - 2).Value + 1

                    .Cells("Tdate").Value = transgrid(2, transgrid.Rows.Count - 2).Value
                    .Cells("Symbol").Value = transgrid(3, transgrid.Rows.Count - 2).Value
                    .Cells("Qty").Value = transgrid(7, transgrid.Rows.Count - 2).Value
                    .Cells("Commision").Value = transgrid(8, transgrid.Rows.Count - 2).Value

                    .Cells("Fee").Value = 0

                End If

            End If


        End With

    End Sub
    ''' <summary>
    ''' Copies the selected cells of the grid on the shown `impnav1` page: page 0 uses `transgrid`,
    ''' and any other page uses `Optiongrid`. Clipboard failures arrive as ExternalException.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click

        If impnav1.SelectedIndex = 0 Then


            If transgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                Try
                    ' Add the selection to the clipboard.
                    Clipboard.SetDataObject(transgrid.GetClipboardContent())

                Catch ex As System.Runtime.InteropServices.ExternalException
                    MessageBox.Show("Error in copying")
                End Try
            End If

        Else
            If Optiongrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                Try
                    ' Add the selection to the clipboard.
                    Clipboard.SetDataObject(Optiongrid.GetClipboardContent())

                Catch ex As System.Runtime.InteropServices.ExternalException
                    MessageBox.Show("Error in copying")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pastes text from the current cell of `Optiongrid` on page 1: lines split on LF, cells split
    ''' on tab, and each value is converted to its column's type. Example: "A\tB\nC\tD" pasted at
    ''' column 2, row 5 fills (2,5), (3,5), (2,6) and (3,6). The paste stops at the first empty line
    ''' or past the last row, and values beyond the last column are dropped. Any error abandons the
    ''' rest, but cells already written stay.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        'Paste
        If impnav1.SelectedIndex = 1 Then


            Dim str, str2, sarr() As String
            Dim i, j, rowindex, ci As Integer
            Try
                str = Clipboard.GetText
                sarr = str.Split(vbLf)
                rowindex = Optiongrid.CurrentCell.RowIndex
                ci = Optiongrid.CurrentCell.ColumnIndex

                For Each str2 In sarr
                    If rowindex >= Optiongrid.RowCount OrElse str2.Length <= 0 Then Exit For
                    Dim srow() As String = str2.Split(vbTab)
                    For j = 0 To srow.GetLength(0) - 1
                        If ci + j >= Optiongrid.ColumnCount Then Exit For
                        Optiongrid(ci + j, rowindex).Value = Convert.ChangeType(srow(j), Optiongrid(ci + j, rowindex).ValueType)

                    Next
                    rowindex += 1
                Next
            Catch ex As Exception
            End Try

        End If
        'Paste
        If impnav1.SelectedIndex = 0 Then


            ' The same paste logic runs for page 0 against `transgrid`.
            Dim str, str2, sarr() As String
            Dim i, j, rowindex, ci As Integer
            Try
                str = Clipboard.GetText
                sarr = str.Split(vbLf)
                rowindex = transgrid.CurrentCell.RowIndex
                ci = transgrid.CurrentCell.ColumnIndex

                For Each str2 In sarr
                    If rowindex >= transgrid.RowCount OrElse str2.Length <= 0 Then Exit For
                    Dim srow() As String = str2.Split(vbTab)
                    For j = 0 To srow.GetLength(0) - 1
                        If ci + j >= transgrid.ColumnCount Then Exit For
                        transgrid(ci + j, rowindex).Value = Convert.ChangeType(srow(j), transgrid(ci + j, rowindex).ValueType)

                    Next
                    rowindex += 1
                Next
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Ctrl+C copies the selection of `transgrid` and marks the key as handled. Ctrl+V runs the
    ''' same line-and-tab paste as the menu, without catching errors.
    ''' </summary>
    Private Sub dataGridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.Control AndAlso e.KeyCode = Keys.C Then
            ' Copy functionality.
            Dim dataObj As DataObject = transgrid.GetClipboardContent()

            ' Send to the clipboard.
            Clipboard.SetDataObject(dataObj)

            ' Stop the control processing the [Ctrl+C].
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.V Then
            Dim str, str2, sarr() As String
            Dim i, j, rowindex, ci As Integer
            str = Clipboard.GetText
            sarr = str.Split(vbLf)
            rowindex = transgrid.CurrentCell.RowIndex
            ci = transgrid.CurrentCell.ColumnIndex

            For Each str2 In sarr
                If rowindex >= transgrid.RowCount OrElse str2.Length <= 0 Then Exit For

                Dim srow() As String = str2.Split(vbTab)
                For j = 0 To srow.GetLength(0) - 1
                    If ci + j >= transgrid.ColumnCount Then Exit For
                    transgrid(ci + j, rowindex).Value = Convert.ChangeType(srow(j), transgrid(ci + j, rowindex).ValueType)
                Next
                rowindex += 1

            Next

        End If
    End Sub

    ''' <summary>
    ''' Select All acts only when the shown grid already has at least one selected cell.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        If impnav1.SelectedIndex = 0 Then


            If transgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                transgrid.SelectAll()
            End If

        Else
            If Optiongrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                Optiongrid.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the values of two rows cell by cell, skipping any cell that is read-only in the first
    ''' row. Because the parameters are ByRef, the caller's references end up pointing at the rows
    ''' now at those two indexes.
    ''' </summary>
    Public Sub MoveUp(ByRef firstRow As DataGridViewRow, ByRef nextRow As DataGridViewRow)
        ' The rows are taken by their index for each cell: Mono makes a bound grid's rows anew when its
        ' sorted list moves an item.
        Dim grid As DataGridView = firstRow.DataGridView
        Dim first As Integer = firstRow.Index
        Dim second As Integer = nextRow.Index
        For i As Integer = 0 To firstRow.Cells.Count - 1
            firstRow = grid.Rows(first)
            nextRow = grid.Rows(second)
            If firstRow.Cells.Item(i).ReadOnly = False Then
                Dim tempValue As Object = firstRow.Cells.Item(i).Value
                Dim secondValue As Object = nextRow.Cells.Item(i).Value
                firstRow.Cells.Item(i).Value = secondValue
                nextRow.Cells.Item(i).Value = tempValue
            End If
        Next
    End Sub

    ''' <summary>
    ''' Swaps the first selected row with the row above it; the top row has none above it, so
    ''' nothing happens.
    ''' </summary>
    Private Sub MoveTradesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTradesToolStripMenuItem.Click
        If transgrid.SelectedRows Is Nothing OrElse transgrid.SelectedRows.Count = 0 Then Exit Sub
        Dim i As Integer = transgrid.SelectedRows(0).Index
        If i > 0 Then MoveUp(transgrid.Rows(i - 1), transgrid.Rows(i))
    End Sub
End Class
