' Formats the matched and unmatched trade grids on the form's matching page and drives the
' matching workflow. KryptonButton9 sets curr_state to 3 and runs match_trades. When the grids
' bind, the DataBindingComplete handlers hide bookkeeping columns, and the CellFormatting handlers
' colour Gain or Loss, but only while curr_state is 3. KryptonButton10 routes to the
' expired-options page or the results page; KryptonButton16 cleans the options table in pds, saves
' both tables and displays them, while KryptonButton17 skips straight to the results. Context-menu
' handlers select, convert or delete matched rows through sqliteDAL using the shared dbFile and
' curr_port_index, or prefill the trades and tradesopt forms to close an open position.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Navigator
Imports System.Web
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports System.Threading.Thread
Imports System.Text
Imports System.Collections.Generic
Imports System.Transactions
Imports System.Security.Cryptography
Imports ST2008_1.SimplyTrackimp

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    
    ''' <summary>
    ''' Styles a matched-trades grid whose columns already exist. Money columns get fixed-point
    ''' formatting at the user's precision, and dates get the short date pattern.
    ''' </summary>
    Private Sub format_matched_grids(ByVal mygrid As DataGridView)
        ' tooltip holds a numeric format string, not tooltip text; it is applied to the money
        ' columns below.
        Dim tooltip As String
        Dim precision As Integer = My.Settings.Precision
        ' A positive setting builds the pattern directly, so precision 4 gives "F4" and 1234.5
        ' shows as 1234.5000. Zero or a negative value falls back to two decimals.
        If precision > 0 Then
            tooltip = "F" & precision
        Else
            tooltip = "F2"
        End If
        With mygrid
            With .DefaultCellStyle
                .Font = New Font("Tahoma", 8)
                .ForeColor = Color.RoyalBlue
                .Alignment = DataGridViewContentAlignment.TopRight
            End With
            With .RowsDefaultCellStyle
                .ForeColor = Color.DarkBlue
                .BackColor = Color.White

            End With

            .AlternatingRowsDefaultCellStyle.BackColor = Color.Lavender

            ' Every column named in this method must be present in the bound table, because each
            ' is looked up by its exact name, including the spelling "Date Aquired".
            With .Columns("Symbol").DefaultCellStyle
                .ForeColor = Color.LightCoral
            End With
            With .Columns("Sale Proceeds").DefaultCellStyle
                .Format = tooltip
            End With
            With .Columns("Symbol").DefaultCellStyle
                .Alignment = DataGridViewContentAlignment.TopLeft
            End With
            With .Columns("Cost Basis").DefaultCellStyle
                .Format = tooltip
            End With

            With .Columns("Gain or Loss").DefaultCellStyle
                .Format = tooltip
            End With

            With .Columns("Date Aquired").DefaultCellStyle
                .Format = "d"
            End With

            With .Columns("Date Sold").DefaultCellStyle
                .Format = "d"
            End With
            ' This is only the column default; matchgrid, matchgridall and optmatchgrid override
            ' it per cell in CellFormatting, turning negative values red while curr_state is 3.
            With .Columns("Gain or Loss").DefaultCellStyle
                .ForeColor = Color.Green
            End With
        End With

    End Sub
    
    ''' <summary>
    ''' Styles an unmatched-trades grid with the same precision rule, but Price and Commision use
    ''' the currency pattern ("C" plus the precision) while Qty is always fixed at two decimals.
    ''' </summary>
    Private Sub format_unmatched_grids(ByVal mygrid As DataGridView)
        Dim tooltip As String
        Dim precision As Integer = My.Settings.Precision
        ' With precision 3, "C3" shows 12.5 as a currency value with three decimals; a setting of
        ' zero or below falls back to "C2".
        If precision > 0 Then
            tooltip = "C" & precision
        Else
            tooltip = "C2"
        End If
        With mygrid
            With .RowsDefaultCellStyle
                .ForeColor = Color.DarkBlue
                .BackColor = Color.White
            End With
            With .Columns("Symbol").DefaultCellStyle
                .ForeColor = Color.LightCoral
            End With
            With .Columns("Qty").DefaultCellStyle
                .Format = "F2"
            End With
            With .Columns("Price").DefaultCellStyle
                .Format = tooltip
            End With
            With .Columns("Commision").DefaultCellStyle

                .Format = tooltip
            End With
            With .Columns("Tdate").DefaultCellStyle
                .Format = "d"
            End With

        End With


    End Sub
    
    ''' <summary>
    ''' Builds a one-row totals table for a matched grid and binds it to mygrid. The sums of Cost
    ''' Basis, Sale Proceeds and Gain or Loss in inTable go into a row labelled Totals, formatted as
    ''' currency, and the Gain or Loss column is coloured by the sign of the total.
    ''' </summary>
    Private Sub make_tot_grid_formatched(ByVal inTable As DataTable, ByVal mygrid As DataGridView, ByVal mytabname As String)
        Dim tooltip As String
        Dim precision As Integer = My.Settings.Precision
        If precision > 0 Then
            tooltip = "C" & precision
        Else
            tooltip = "C2"
        End If
        Dim salepriceTot, costTot, gainloss As Double

        ' An empty input table skips Compute entirely, so all three totals start at zero.
        If inTable.Rows.Count > 0 Then
            ' Compute returns DBNull when a column holds no values to sum, and the cast to Double
            ' then throws. Any failure resets all three totals to zero, including the ones already
            ' computed.
            Try

                costTot = CType(inTable.Compute("Sum([Cost Basis])", ""), Double)

                salepriceTot = CType(inTable.Compute("Sum([Sale Proceeds])", ""), Double)
                gainloss = CType(inTable.Compute("Sum([Gain or Loss])", ""), Double)
            Catch ex As Exception
                costTot = 0.0
                salepriceTot = 0.0
                gainloss = 0.0
            End Try
        Else
            costTot = 0.0
            salepriceTot = 0.0
            gainloss = 0.0
        End If
        ' SThelper builds the totals schema for mytabname; a Nothing result leaves mygrid bound to
        ' whatever it showed before.
        Dim myhelper As New SThelper

        Dim totTable As DataTable = myhelper.Make_totals_table(mytabname)
        If totTable Is Nothing Then Exit Sub
        Dim newRow As DataRow = totTable.NewRow()
        newRow("Symbol") = "Totals"
        newRow("Sale Proceeds") = salepriceTot
        newRow("Cost Basis") = costTot
        newRow("Gain or Loss") = gainloss
        totTable.Rows.Add(newRow)
        ' The DataSource is bound before any column is styled, because the named columns used
        ' below are generated from totTable during binding.
        mygrid.DataSource = totTable
        With mygrid
            With .DefaultCellStyle
                .Font = New Font("Tahoma", 8, FontStyle.Bold)
                .ForeColor = Color.DarkBlue
                .SelectionForeColor = Color.Blue
                .SelectionBackColor = Color.White
                .Alignment = DataGridViewContentAlignment.TopRight

            End With
            With .Columns("Sale Proceeds").DefaultCellStyle
                .Format = tooltip
            End With
            With .Columns("Cost Basis").DefaultCellStyle
                .Format = tooltip
            End With
            With .Columns("Gain or Loss").DefaultCellStyle
                .Format = tooltip
            End With
        End With
        ' The colour follows the summed total: for example, −12.5 gives red and 0 gives dark
        ' green. A zero total counts as a gain.
        If gainloss >= 0.0 Then
            mygrid.Columns("Gain or Loss").DefaultCellStyle.ForeColor = Color.DarkGreen
        Else
            mygrid.Columns("Gain or Loss").DefaultCellStyle.ForeColor = Color.Red
        End If
        mygrid.Refresh()

    End Sub
    
    ''' <summary>
    ''' Colours each Gain or Loss cell by its own value and attaches the copy hint as a tooltip on
    ''' every formatted cell. Both steps run only while curr_state is 3, the state KryptonButton9
    ''' sets before matching.
    ''' </summary>
    Private Sub matchgrid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles matchgrid.CellFormatting
        If curr_state <> 3 Then Exit Sub
        If matchgrid.Columns(e.ColumnIndex).Name.Equals("Gain or Loss") Then

            ' A value that is not numeric makes CDbl throw; the catch leaves that cell in its
            ' default colour instead of failing the paint.
            If Not e.Value Is Nothing Then
                Try
                    If CDbl(e.Value) < 0 Then
                        e.CellStyle.ForeColor = Color.Red
                    Else
                        e.CellStyle.ForeColor = Color.DarkGreen
                    End If
                Catch ex As Exception
                    '  eat the bullet here
                End Try
            End If
        End If
        ' ---------------------------------------
        ' Handle the ToolTip here.
        ' ---------------------------------------
        matchgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Select the rows and hit Ctrl+C to copy the rows and paste it into Excel"


    End Sub
    ''' <summary>
    ''' Same rule as matchgrid_CellFormatting, applied to matchgridall.
    ''' </summary>
    Private Sub matchgridall_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles matchgridall.CellFormatting
        If curr_state <> 3 Then Exit Sub
        If matchgridall.Columns(e.ColumnIndex).Name.Equals("Gain or Loss") Then

            If Not e.Value Is Nothing Then
                Try
                    If CDbl(e.Value) < 0 Then
                        e.CellStyle.ForeColor = Color.Red
                    Else
                        e.CellStyle.ForeColor = Color.DarkGreen
                    End If
                Catch ex As Exception
                    '  eat the bullet here
                End Try
            End If
        End If
        ' ---------------------------------------
        ' Handle the ToolTip here.
        ' ---------------------------------------
        matchgridall.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Select the rows and hit Ctrl+C to copy the rows and paste it into Excel"


    End Sub
    ''' <summary>
    ''' Same rule as matchgrid_CellFormatting, applied to optmatchgrid.
    ''' </summary>
    Private Sub optmatchgrid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles optmatchgrid.CellFormatting
        If curr_state <> 3 Then Exit Sub
        If optmatchgrid.Columns(e.ColumnIndex).Name.Equals("Gain or Loss") Then

            If Not e.Value Is Nothing Then
                Try
                    If CDbl(e.Value) < 0 Then
                        e.CellStyle.ForeColor = Color.Red
                    Else
                        e.CellStyle.ForeColor = Color.DarkGreen
                    End If
                Catch ex As Exception
                    '  eat the bullet here
                End Try
            End If
        End If
        ' ---------------------------------------
        ' Handle the ToolTip here.
        ' ---------------------------------------
        optmatchgrid.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Select the rows and hit Ctrl+C to copy the rows and paste it into Excel"


    End Sub
    ''' <summary>
    ''' Colours Gain or Loss by sign on the expired-options grid; unlike the other three grids, it
    ''' sets no tooltip.
    ''' </summary>
    Private Sub optexpiregrid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles optexpiregrid.CellFormatting
        If curr_state <> 3 Then Exit Sub
        If optexpiregrid.Columns(e.ColumnIndex).Name.Equals("Gain or Loss") Then

            If Not e.Value Is Nothing Then
                Try
                    If CDbl(e.Value) < 0 Then
                        e.CellStyle.ForeColor = Color.Red
                    Else
                        e.CellStyle.ForeColor = Color.DarkGreen
                    End If
                Catch ex As Exception
                    '  eat the bullet here
                End Try
            End If
        End If


    End Sub

    
    ''' <summary>
    ''' Hides the internal columns of a matched-trades grid, leaving symbol, dates, amounts and gain
    ''' visible. Passing True for opthide keeps option_type visible instead of hiding it. Every
    ''' listed column must exist in the bound data, because each is looked up by name.
    ''' </summary>
    Public Sub hide_matched_columns(ByVal datagrid As DataGridView, Optional ByVal opthide As Boolean = False)
        datagrid.Columns("Type").Visible = False
        datagrid.Columns("Purchase Price").Visible = False
        datagrid.Columns("Sold Price").Visible = False
        datagrid.Columns("Bbroker Cost").Visible = False
        datagrid.Columns("Sbroker Cost").Visible = False
        datagrid.Columns("Buy Lot").Visible = False
        datagrid.Columns("Sell Lot").Visible = False
        datagrid.Columns("Is_Option").Visible = False
        If opthide = True Then
            datagrid.Columns("option_type").Visible = True
        Else
            datagrid.Columns("option_type").Visible = False
        End If

        datagrid.Columns("dtexpire").Visible = False

        datagrid.Columns("strike").Visible = False

        datagrid.Columns("Fee").Visible = False
        datagrid.Columns("is_expired").Visible = False

    End Sub
    ''' <summary>
    ''' Runs after every rebind, because regenerated columns come back visible; the stock grids pass
    ''' False explicitly.
    ''' </summary>
    Private Sub matchgrid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles matchgrid.DataBindingComplete
        hide_matched_columns(matchgrid, False)

    End Sub
    Private Sub matchgridall_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles matchgridall.DataBindingComplete
        hide_matched_columns(matchgridall, False)

    End Sub
    ''' <summary>
    ''' optmatchgrid relies on the default False, so option_type is hidden here too.
    ''' </summary>
    Private Sub optmatchgrid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles optmatchgrid.DataBindingComplete
        hide_matched_columns(optmatchgrid)
    End Sub
    ''' <summary>
    ''' The unmatched grids have a different schema, so their hidden columns are listed by hand
    ''' instead of through hide_matched_columns.
    ''' </summary>
    Private Sub umstockgrid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles umstockgrid.DataBindingComplete
        umstockgrid.Columns("is_option").Visible = False

        umstockgrid.Columns("Name").Visible = False
        umstockgrid.Columns("port_id").Visible = False
        umstockgrid.Columns("Type").Visible = False

    End Sub
    ''' <summary>
    ''' The options grid additionally hides multiplier.
    ''' </summary>
    Private Sub umoptgrid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles umoptgrid.DataBindingComplete

        umoptgrid.Columns("is_option").Visible = False
        umoptgrid.Columns("multiplier").Visible = False

        umoptgrid.Columns("Name").Visible = False
        umoptgrid.Columns("port_id").Visible = False
        umoptgrid.Columns("Type").Visible = False

    End Sub
    ''' <summary>
    ''' Runs a full match. curr_state must be 3 before match_trades runs and the grids bind,
    ''' otherwise the CellFormatting handlers exit without colouring or adding tooltips.
    ''' </summary>
    Private Sub KryptonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton9.Click
        Cursor = Cursors.WaitCursor
        ProgressBar1.Visible = True


        curr_state = 3
        show_current_windiw(curr_state)


        ' Resets the check set to its first entry before matching.
        KryptonCheckSet1.CheckedIndex = 0
        ' match_trades runs synchronously on the UI thread, so the wait cursor and progress bar
        ' stay up until it returns.
        match_trades()

        Cursor = Cursors.Default
        ProgressBar1.Visible = False
        KryptonPanel3.Visible = True

        ' The next-step buttons appear only after a match has run.
        KryptonButton10.Visible = True
        pButton.Visible = True


    End Sub
    ''' <summary>
    ''' Advances past matching. If expired options were found, page 1 is shown and
    ''' KryptonSplitContainer13 is moved onto expireoptpage; adding a control to another container
    ''' takes it out of its previous parent. Otherwise the flow goes straight to the results page at
    ''' index 2.
    ''' </summary>
    Private Sub KryptonButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton10.Click

        If isthere_expired_opt = False Then
            Matchnav.SelectedIndex = 2

        Else
            Matchnav.Pages(1).Visible = True
            expireoptpage.Controls.Add(KryptonSplitContainer13)
            Matchnav.SelectedIndex = 1
        End If


    End Sub
    
    ''' <summary>
    ''' Confirms the expired-options step. The options table is cleaned first so that save_matched
    ''' and display_match_trades both see closing trades plus the expiry rows from exptrades. Page 1
    ''' is hidden afterwards so the user cannot return to it.
    ''' </summary>
    Private Sub KryptonButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton16.Click
        Dim taxtable, opttable As DataTable
        ''save trades 
        taxtable = pds.Tables("trans_match")
        opttable = pds.Tables("options_match")
        fix_option_match(opttable)
        save_matched(taxtable, opttable)

        ''display trades
        display_match_trades(taxtable, opttable)

        Matchnav.SelectedIndex = 2


        Matchnav.Pages(1).Visible = False

    End Sub
    
    ''' <summary>
    ''' Removes every Open Long and Open Short row from optportfolio and then merges in
    ''' pds.Tables("exptrades"). Looping over the array returned by Select, rather than over Rows,
    ''' allows rows to be removed inside the loop.
    ''' </summary>
    Public Sub fix_option_match(ByRef optportfolio As DataTable)
        Dim delrows() As DataRow = optportfolio.Select("Action = 'Open Long' or Action = 'Open Short'")
        For Each deletedRow As DataRow In delrows
            optportfolio.Rows.Remove(deletedRow)
        Next
        ' Commits the removals so the merge works on a table with no pending changes.
        optportfolio.AcceptChanges()

        ' With preserveChanges False, incoming rows overwrite existing ones that share a primary
        ' key, and MissingSchemaAction.Add appends any columns that exist only in exptrades.
        optportfolio.Merge(pds.Tables("exptrades"), False, MissingSchemaAction.Add)

    End Sub

    ''' <summary>
    ''' Leaves the expired-options step without saving: it jumps to the results page and hides page
    ''' 1.
    ''' </summary>
    Private Sub KryptonButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton17.Click
        Matchnav.SelectedIndex = 2


        Matchnav.Pages(1).Visible = False
    End Sub

    ''' <summary>
    ''' Acts on the grid of the current matchnav1 tab: index 1 is matchgrid and index 2 is
    ''' optmatchgrid. Select-all happens only if that grid already has at least one selected cell.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If matchnav1.SelectedIndex = 1 Then

            If matchgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                matchgrid.SelectAll()
            End If
        ElseIf matchnav1.SelectedIndex = 2 Then
            If optmatchgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                optmatchgrid.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the long/short side of the selected stock matches; it works only on the matchgrid tab,
    ''' at index 1.
    ''' </summary>
    Private Sub ConvertShortToLongOrShortToLongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertShortToLongOrShortToLongToolStripMenuItem.Click
        If matchnav1.SelectedIndex = 1 Then

            Dim numRows As Integer = matchgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim selectedrowlist As New Generic.List(Of DataGridViewRow)
            Try
                If numRows > 0 Then
                    Dim sbl As New System.Text.StringBuilder
                    ' The selected rows are copied into a list first, with the placeholder new row
                    ' skipped, so the later loop does not depend on the live selection.
                    For row As Integer = 0 To numRows - 1
                        Dim gridRow As DataGridViewRow = matchgrid.SelectedRows(row)
                        If Not gridRow.IsNewRow Then
                            selectedrowlist.Add(gridRow)

                        End If
                    Next
                    ' The Action text in cell 8 is flipped only when the database call returns
                    ' True, so grid and file stay in step. Any exception stops the loop and is
                    ' shown in a message.
                    For Each gridRow As DataGridViewRow In selectedrowlist

                        If sqliteDAL.convert_longto_short(gridRow, dbFile, False, curr_port_index) = True Then
                            ' The toggle is two-way only in part: "Closed Short" becomes "Closed
                            ' Long", and any other text, including "Closed Long", becomes "Closed
                            ' Short".
                            If gridRow.Cells(8).Value = "Closed Short" Then
                                gridRow.Cells(8).Value = "Closed Long"
                            Else
                                gridRow.Cells(8).Value = "Closed Short"
                            End If
                        End If
                    Next

                End If

            Catch ex As Exception
                MessageBox.Show("Error in converting trades " & ex.Message)

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected matched trades from the database and the grid. Tab 1 works on stocks in
    ''' matchgrid and tab 2 on options in optmatchgrid; the third argument to del_matched_trades is
    ''' False for stocks and True for options.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If matchnav1.SelectedIndex = 1 Then

            Dim numRows As Integer = matchgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim selectedrowlist As New Generic.List(Of DataGridViewRow)
            Try
                If numRows > 0 Then
                    Dim sbl As New System.Text.StringBuilder
                    ' The rows are collected before any removal, because removing a grid row
                    ' changes SelectedRows, and indexing it during the loop would skip rows.
                    For row As Integer = 0 To numRows - 1
                        Dim gridRow As DataGridViewRow = matchgrid.SelectedRows(row)
                        If Not gridRow.IsNewRow Then
                            selectedrowlist.Add(gridRow)

                        End If
                    Next
                    ' The database row is deleted before the grid row is removed. If the delete
                    ' throws, that row stays, the rows after it are skipped, and the error is
                    ' shown in a message.
                    For Each gridRow As DataGridViewRow In selectedrowlist

                        sqliteDAL.del_matched_trades(gridRow, dbFile, False, curr_port_index)
                        matchgrid.Rows.Remove(gridRow)
                    Next

                End If

            Catch ex As Exception
                MessageBox.Show("Error in deleting trades " & ex.Message)

            End Try

        End If

        ' The option branch follows the same order as the stock branch: the database delete first,
        ' then the grid row.
        If matchnav1.SelectedIndex = 2 Then
            Dim numRows As Integer = optmatchgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim selectedrowlist As New Generic.List(Of DataGridViewRow)
            Try
                If numRows > 0 Then
                    Dim sbl As New System.Text.StringBuilder
                    ' As above, the selection is copied out before rows start leaving the grid.
                    For row As Integer = 0 To numRows - 1
                        Dim gridRow As DataGridViewRow = optmatchgrid.SelectedRows(row)
                        If Not gridRow.IsNewRow Then
                            selectedrowlist.Add(gridRow)

                        End If
                    Next
                    For Each gridRow As DataGridViewRow In selectedrowlist

                        sqliteDAL.del_matched_trades(gridRow, dbFile, True, curr_port_index)
                        optmatchgrid.Rows.Remove(gridRow)
                    Next

                End If

            Catch ex As Exception
                ' Option deletions report an error, as stock deletions above do.
                MessageBox.Show("Error in deleting trades " & ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Select-all for the unmatched grids: tab 0 of Matchnav2 is umstockgrid, and any other tab is
    ''' umoptgrid. It again requires an existing selection.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If Matchnav2.SelectedIndex = 0 Then
            If umstockgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                umstockgrid.SelectAll()
            End If
        Else
            If umoptgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                umoptgrid.SelectAll()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prefills the trade-entry form to close the first selected open position. The position's own
    ''' date, price, commission and fee go on its opening side, while the closing side gets today's
    ''' date and zeros. The guard ignores the menu until Iam_loaded is set.
    ''' </summary>
    Private Sub CloseThisTradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseThisTradeToolStripMenuItem.Click
        If Not Iam_loaded Then Exit Sub
        If Matchnav2.SelectedIndex = 0 Then
            Dim gortxt As String
            Dim numRows As Integer = umstockgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            ' With no selected row, the fields are left untouched, but trades is still shown below
            ' with whatever it already holds.
            If numRows > 0 Then
                Dim selected_row As DataGridViewRow = umstockgrid.SelectedRows(0)


                ' Cell positions follow the umstockgrid column order: 1 is the lot, 2 the date, 3
                ' the symbol, 5 the action, 6 the price, 7 the shares, 8 the commission and 9 the
                ' fee.
                trades.symtxt.Text = CStr(selected_row.Cells(3).Value)
                trades.sharestxt.Text = CStr(selected_row.Cells(7).Value)

                ' Formatting today's date as a short string and parsing it back with CDate yields
                ' today at midnight, with no time part.
                gortxt = Date.Now.ToShortDateString()
                trades.dbfiletxt.Text = dbFile
                trades.portid_txt.Text = CStr(curr_port_index)
                trades.lottxt.Text = CStr(selected_row.Cells(1).Value)
                ' An Open Long row is closed by a sale, so its buy side comes from the row. Any
                ' other action is treated as a short, which mirrors the fields onto the sell side.
                If selected_row.Cells(5).Value = "Open Long" Then
                    trades.actionCombo.Text = "Closed Long"
                    trades.bdate.Value = CDate(selected_row.Cells(2).Value)
                    trades.bprisetxt.Text = CStr(selected_row.Cells(6).Value)
                    trades.sprisetxt.Text = CStr(0)
                    trades.sdate.Value = CDate(gortxt)

                    trades.bcommtxt.Text = CStr(selected_row.Cells(8).Value)
                    trades.scommtxt.Text = CStr(0)
                    trades.bfeetxt.Text = CStr(selected_row.Cells(9).Value)
                    trades.sfeetxt.Text = CStr(0)
                Else
                    trades.actionCombo.Text = "Closed Short"
                    trades.sdate.Value = CDate(selected_row.Cells(2).Value)
                    trades.sprisetxt.Text = CStr(selected_row.Cells(6).Value)
                    trades.bprisetxt.Text = CStr(0)
                    trades.bdate.Value = CDate(gortxt)

                    trades.scommtxt.Text = CStr(selected_row.Cells(8).Value)
                    trades.bcommtxt.Text = CStr(0)
                    trades.sfeetxt.Text = CStr(selected_row.Cells(9).Value)
                    trades.bfeetxt.Text = CStr(0)
                End If
            End If
            ' Lets pending UI messages run before the form is shown; the option branch shows its
            ' form without this step.
            Application.DoEvents()
            trades.Show()
        End If
        ' The option branch fills tradesopt the same way, with cells taken from the umoptgrid
        ' layout.
        If Matchnav2.SelectedIndex = 1 Then
            Dim gortxt As String
            Dim numRows As Integer = umoptgrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If numRows > 0 Then
                Dim selected_row As DataGridViewRow = umoptgrid.SelectedRows(0)

                ' Option cell positions: 0 is the option type, 1 the expiry, 2 the strike, 5 the
                ' lot, 6 the date, 7 the symbol, 9 the action, 10 the price, 11 the quantity, 12
                ' the commission and 13 the fee.
                tradesopt.symtxt.Text = CStr(selected_row.Cells(7).Value)
                tradesopt.sharestxt.Text = CStr(selected_row.Cells(11).Value)
                tradesopt.opttypecombo.Text = CStr(selected_row.Cells(0).Value)
                tradesopt.stkpricetxt.Text = CStr(selected_row.Cells(2).Value)
                tradesopt.xprntxt.Text = CStr(selected_row.Cells(1).Value)

                tradesopt.dbfiletxt.Text = dbFile
                tradesopt.portid_txt.Text = CStr(curr_port_index)

                tradesopt.lottxt.Text = CStr(selected_row.Cells(5).Value)
                gortxt = Date.Now.ToShortDateString()

                ' As for stocks, Open Long closes as Closed Long with today as the sell date;
                ' every other action closes as Closed Short with today as the buy date.
                If selected_row.Cells(9).Value = "Open Long" Then
                    tradesopt.actionCombo.Text = "Closed Long"
                    tradesopt.bdate.Value = CDate(selected_row.Cells(6).Value)
                    tradesopt.bprisetxt.Text = CStr(selected_row.Cells(10).Value)
                    tradesopt.sprisetxt.Text = CStr(0)
                    tradesopt.sdate.Value = CDate(gortxt)

                    tradesopt.bcommtxt.Text = CStr(selected_row.Cells(12).Value)
                    tradesopt.scommtxt.Text = CStr(0)
                    tradesopt.bfeetxt.Text = CStr(selected_row.Cells(13).Value)
                    tradesopt.sfeetxt.Text = CStr(0)

                Else
                    tradesopt.actionCombo.Text = "Closed Short"
                    tradesopt.sdate.Value = CDate(selected_row.Cells(6).Value)
                    tradesopt.sprisetxt.Text = CStr(selected_row.Cells(10).Value)
                    tradesopt.bprisetxt.Text = CStr(0)
                    tradesopt.bdate.Value = CDate(gortxt)

                    tradesopt.scommtxt.Text = CStr(selected_row.Cells(12).Value)
                    tradesopt.bcommtxt.Text = CStr(0)
                    tradesopt.sfeetxt.Text = CStr(selected_row.Cells(13).Value)
                    tradesopt.bfeetxt.Text = CStr(0)

                End If

            End If
            ' Shown even when no option row was selected.
            tradesopt.Show()
        End If
    End Sub

End Class
