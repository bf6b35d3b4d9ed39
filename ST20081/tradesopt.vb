''' <summary>
''' Closes an open option trade and records the matching closing transaction. Button 34 copies the
''' form fields into an open_trade record and gets a transaction id. It closes the open trade, then
''' inserts one option row on the buy or sell side. Finally it closes this form and refreshes
''' Form1's matched list. Button 32 closes the form without saving.
''' </summary>
Public Class tradesopt

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub KryptonButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton32.Click

        Me.Close()
    End Sub

    Private Sub KryptonButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton34.Click
        Try
            Dim opt_action, opt_type As String
            Dim trx_id As Long

            Dim x As New sqliteDAL.open_trade

            x.sym = symtxt.Text
            x.qty = sharestxt.Text
            x.action = actionCombo.Text
            x.bprice = bprisetxt.Text
            x.sprice = sprisetxt.Text
            x.bcommi = bcommtxt.Text
            x.scommi = scommtxt.Text
            x.bfee = bfeetxt.Text
            x.sfee = sfeetxt.Text
            x.port_id = portid_txt.Text
            x.dbname = dbfiletxt.Text
            x.bdate = bdate.Value
            x.sdate = sdate.Value

            x.lot_num = lottxt.Text

            x.option_type = opttypecombo.Text
            x.dtexpire = xprntxt.Text
            x.strike = stkpricetxt.Text

            ' The same id is stored as close_lot and passed to the insert, so the closed trade and
            ' the new row share it.
            trx_id = sqliteDAL.get_max_trx_id(stcommonf.dbFile, "Opt_Trans", stcommonf.curr_port_index)
            x.close_lot = trx_id

            sqliteDAL.close_open_trade(x, True)

            ' A "Closed Long" action records a "Sold" row from the sell date, price, commission
            ' and fee; any other action uses the buy-side fields.
            If x.action = "Closed Long" Then

                If sqliteDAL.ins1optTransaction(stcommonf.curr_port_index, stcommonf.dbFile, trx_id, x.sym, x.qty, x.sdate, "Sold", x.sprice, x.scommi, x.sfee,
                                               x.option_type, x.dtexpire, x.strike, x.scommi, 100, x.sym) = False Then
                    MessageBox.Show("Error in adding , Option Trade")
                End If
            Else
                ' The original lot's action picks the label. ToUpper makes "short" match in any
                ' case and gives "Cover"; every other action gives "Bought".
                opt_action = sqliteDAL.get_trx_action(stcommonf.dbFile, "Opt_Trans", stcommonf.curr_port_index, x.lot_num)

                If opt_action.ToUpper = "SHORT" Then
                    opt_type = "Cover"
                Else
                    opt_type = "Bought"
                End If

                If sqliteDAL.ins1optTransaction(stcommonf.curr_port_index, stcommonf.dbFile, trx_id, x.sym, x.qty, x.bdate, opt_type, x.bprice, x.bcommi, x.bfee,
                                               x.option_type, x.dtexpire, x.strike, x.bcommi, 100, x.sym) = False Then
                    MessageBox.Show("Error in adding , Option Trade")
                End If
            End If
            System.Windows.Forms.Application.DoEvents()

            ' The form is closed before Form1 is asked to redisplay matched trades, with DoEvents
            ' letting pending UI messages run between steps.
            Me.Close()

            System.Windows.Forms.Application.DoEvents()
            My.Forms.Form1.show_matched()
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            ' Any exception from the field copying, the data calls or the refresh ends up here.
            MessageBox.Show("Error in closing Stock Trade" & ex.Message)
        End Try

    End Sub
End Class
