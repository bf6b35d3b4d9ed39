''' <summary>
''' Form for closing one open stock trade: the close button reads the lot's buy and sell details
''' from its text boxes, passes them to sqliteDAL.close_open_trade, then writes one closing
''' transaction and asks Form1 to refresh its matched view after closing itself. The other button
''' closes without saving.
''' </summary>
Public Class trades

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Close Stock Trade"


    Private Sub KryptonButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton34.Click

        Try
            Dim cdata As New sqliteDAL.open_trade
            Dim action As String
            Dim act As String
            Dim max As Int64

            cdata.sym = symtxt.Text
            ' CDbl and CLng throw on non-numeric text, so a bad field jumps to the Catch before
            ' anything is written.
            cdata.qty = CDbl(sharestxt.Text)
            cdata.action = actionCombo.Text
            cdata.bprice = CDbl(bprisetxt.Text)
            cdata.sprice = CDbl(sprisetxt.Text)
            cdata.bcommi = CDbl(bcommtxt.Text)
            cdata.scommi = CDbl(scommtxt.Text)
            cdata.bfee = CDbl(bfeetxt.Text)
            cdata.sfee = CDbl(sfeetxt.Text)
            cdata.port_id = CLng(portid_txt.Text)
            cdata.dbname = dbfiletxt.Text
            cdata.bdate = bdate.Value
            cdata.sdate = sdate.Value
            cdata.lot_num = CLng(lottxt.Text)
            ' The same max id becomes close_lot and is passed to ins1Transaction, linking the
            ' closed lot and the new row.
            max = sqliteDAL.get_max_trx_id(dbFile, "Stock_Trans", curr_port_index)
            cdata.close_lot = max
            sqliteDAL.close_open_trade(cdata, False)

            ' Closed Long writes a SOLD row from the sell side; any other action writes the buy
            ' side at bdate.
            If cdata.action = "Closed Long" Then
                If (sqliteDAL.ins1Transaction(curr_port_index, dbFile, max, cdata.sym, cdata.qty, cdata.sdate, "SOLD", cdata.sprice, cdata.scommi, cdata.sfee)) = False Then
                    MessageBox.Show("Error in closing , Stock/MF Trade")
                End If
            Else
                act = sqliteDAL.get_trx_action(dbFile, "Stock_Trans", curr_port_index, cdata.lot_num)
                ' ToUpper makes the match case-insensitive, so a short lot becomes Cover and every
                ' other lot becomes Bought.
                If act.ToUpper() = "SHORT" Then
                    action = "Cover"
                Else
                    action = "Bought"
                End If

                ' A False result only shows a message; the earlier close_open_trade call is not
                ' undone.
                If (sqliteDAL.ins1Transaction(curr_port_index, dbFile, max, cdata.sym, cdata.qty, cdata.bdate, action, cdata.bprice, cdata.bcommi, cdata.bfee)) = False Then
                    MessageBox.Show("Error in closing , Stock/MF Trade")
                End If
            End If
            Application.DoEvents()
            Me.Close()
            Application.DoEvents()
            Form1.show_matched()
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show("Error in closing Stock Trade" + ex.Message)


        End Try

    End Sub

#End Region


    Private Sub KryptonButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton32.Click
        Me.Close()
    End Sub
End Class
