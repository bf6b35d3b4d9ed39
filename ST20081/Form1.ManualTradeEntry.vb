' Manual trade entry and a set of menu and toolbar handlers on the main form, with a startup
' password prompt, license reset, old-file conversion and grid clipboard commands. The trade-type
' combo picks the stock or option entry page. The save buttons then call insert_stock_trades or
' insert_option_trades, which read the page's text boxes and check each number with
' is_valid_input. They take either price, commission and fee or a single total amount, depending
' on the radio buttons. They then fetch a transaction id with sqliteDAL.get_max_trx_id and write
' one row for portfolio curr_port_index in dbFile. Copy and select-all choose their grid from
' shared navigation state such as curr_state, impnav1 and Leftnav.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports ST2008_1.SimplyTrack
Imports System.Math
Imports OneWayX
Imports System.Security.Cryptography
Imports accesslibrary

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Prompts for the application password and compares it with the value stored in the registry
    ''' under "Password", decrypted with crypt. An empty entry closes the form, a match returns, and
    ''' a mismatch offers a retry that jumps back to the labelled prompt.
    ''' </summary>
    Sub validate_pwd()
        Dim pwd1 As String
        Dim message As String = "Enter Simply Track Application Password?"
        Dim title As String = "Password ..."
        Dim defaultValue As String
        defaultValue = "password"

        ' Display message, title, and default value.
2:      pwd1 = InputBox(message, title, defaultValue)

        ' InputBox returns an empty string both when the user presses Cancel and when the box is
        ' cleared, so either case closes the form.
        If pwd1 = "" Then
            ' If user did not supply password then at startup he has to
            ' supply the password otherwise the application will exit
            Me.Close()
        Else

            Dim stpassword As String = ""
            Dim pwd2 As String = ""
            Dim stcryptret As New Stregisty

            Dim crypt_cls As New crypt
            ' The stored value is encrypted; it is read through Stregisty and decrypted below
            ' before comparing.
            stpassword = stcryptret.reg_get_datakey("Password")

            ' If decryption throws, pwd2 becomes empty. Since pwd1 is non-empty here, the
            ' comparison then fails and the user gets the wrong-password prompt instead of an
            ' exception.
            Try
                pwd2 = crypt_cls.decrypt_string(stpassword)
            Catch ex As Exception
                pwd2 = ""
            End Try
            ' compare ignoring case
            If pwd1.ToString.ToUpper = pwd2.ToUpper Then
                Return
            Else

                ' Yes jumps back to label 2 to show the prompt again with its default text; No
                ' falls through and closes the form.
                If System.Windows.Forms.MessageBox.Show("Password Entered was wrong, Do you Want To Try again?", " Password Wrong", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    GoTo 2
                End If
                Me.Close()
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets the stored license through OneWayX by writing zero for "LICENSE_PRODUCT_ID". A
    ''' confirmation appears only when SetData reports success; on failure nothing is shown.
    ''' </summary>
    Private Sub ResetLicenseKeyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetLicenseKeyToolStripMenuItem.Click

        Dim oneWay1 As New OneWayX.OneWay
        Dim modifiedOK As Boolean
        ' The literal 0 is converted to TxAppStatus because SetData's second parameter is typed as
        ' that enum.
        modifiedOK = oneWay1.SetData("LICENSE_PRODUCT_ID", CType(0, TxAppStatus), 0)

        If (modifiedOK) Then
            MessageBox.Show("Simply Track License key successfully removed. Restart the " + vbCrLf + "tool and then go into Help->Enter License Key Option to reenter your license key ")

        End If


    End Sub

    ''' <summary>
    ''' Lets the user pick an old .std file and puts its full path into KryptonTextBox25, where
    ''' KryptonButton25_Click reads it. Cancelling leaves the text box unchanged.
    ''' </summary>
    Private Sub KryptonButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton24.Click
        Dim fd As New OpenFileDialog
        fd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        fd.Filter = "Simply Track files(*.std)|*.std"
        fd.FileName = "stold"
        fd.DefaultExt = ".std"
        fd.Title = "Open Simply Track STD file"
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            KryptonTextBox25.Text = fd.FileName

        End If
    End Sub

    ''' <summary>
    ''' Converts the old file whose path is in KryptonTextBox25 using SimplyTrackimp.stconvert,
    ''' after resetting the status label and setting the progress bar range to 0–100. The success
    ''' message is shown only when convertstoldfiles returns True.
    ''' </summary>
    Private Sub KryptonButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton25.Click

        KryptonLabel56.Text = "status"
        ProgressBar3.Maximum = 100
        Dim cv As New SimplyTrackimp.stconvert
        cv.oldfname = KryptonTextBox25.Text
        If cv.convertstoldfiles() = True Then
            MessageBox.Show("All Portfolios successfully converted, please restart this tool to see the new portfolios. ")
        End If

    End Sub

    ''' <summary>
    ''' Does nothing until Iam_loaded is True, so index changes made before that flag is set neither
    ''' switch pages nor overwrite the symbol box.
    ''' </summary>
    Private Sub KryptonComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonComboBox1.SelectedIndexChanged
        If Iam_loaded = True Then

            ' SelectedIndex is an integer that UCase turns into a string, so the cases match "0",
            ' "1" and "2". Index 0 (stock) and index 2 (mutual fund) share recordNav page 0 and
            ' differ only in the label and sample symbol. Index 1 shows the option page, and no
            ' selection (-1) falls to Case Else.
            Select Case UCase(KryptonComboBox1.SelectedIndex)
                Case ("0")
                    fill_message("Manually Recording of stock transactions")
                    recordNav.SelectedIndex = 0
                    KryptonLabel62.Text = "Symbol"
                    KryptonTextBox26.Text = "CSCO"
                Case "1"
                    fill_message("Manually Recording of Option  transactions")
                    recordNav.SelectedIndex = 1
                Case "2"
                    fill_message("Manually Recording of Mutual Fund  transactions")
                    recordNav.SelectedIndex = 0
                    KryptonLabel62.Text = "Fund Symbol"
                    KryptonTextBox26.Text = "VWINX"
                Case Else
                    recordNav.SelectedIndex = 0
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the record view through show_current_windiw(-6) and resets it to the stock page.
    ''' Setting the combo to 0 also runs KryptonComboBox1_SelectedIndexChanged when that changes the
    ''' index.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        'record -> trade

        show_current_windiw(-6)
        recordNav.SelectedIndex = 0
        KryptonComboBox1.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Save keeps the entry page open. Combo index 0 records a stock trade with type 0 and index 2
    ''' a mutual fund trade with type 1. Any other index, including the option entry, only shows a
    ''' message box and records nothing.
    ''' </summary>
    Private Sub KryptonButton33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton33.Click
        'insert stock transaction 
        fill_message("Started recording the stock transaction ..... ")
        Select Case UCase(KryptonComboBox1.SelectedIndex)
            Case "0"
                insert_stock_trades(0)
            Case "2"
                insert_stock_trades(1)
            Case Else
                MessageBox.Show("do stock add")

        End Select
    End Sub

    ''' <summary>
    ''' Save-and-close uses the same dispatch as KryptonButton33_Click but silently skips other
    ''' indexes. It returns to the transaction window even when validation stopped the insert.
    ''' </summary>
    Private Sub KryptonButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton34.Click
        'insert stock transaction saveclose
        fill_message("Started recording the option transaction ..... ")
        Select Case UCase(KryptonComboBox1.SelectedIndex)
            Case "0"
                insert_stock_trades(0)
            Case "2"
                insert_stock_trades(1)
        End Select
        show_trans_window()
    End Sub

    ''' <summary>
    ''' Leaves the stock entry page without recording; the entered values stay in their text boxes.
    ''' </summary>
    Private Sub KryptonButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton32.Click
        'insert stock transaction cancel

        show_trans_window()
    End Sub

    ''' <summary>
    ''' Records the option trade and keeps the option entry page open for another entry.
    ''' </summary>
    Private Sub KryptonButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton30.Click
        'insert option transaction 

        insert_option_trades()
    End Sub

    ''' <summary>
    ''' Records the option trade, then returns to the transaction window whether or not the insert
    ''' succeeded.
    ''' </summary>
    Private Sub KryptonButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton29.Click
        'insert option transaction saveclose

        insert_option_trades()
        show_trans_window()

    End Sub

    ''' <summary>
    ''' Leaves the option entry page without recording anything.
    ''' </summary>
    Private Sub KryptonButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton31.Click
        'insert option transaction cancel

        show_trans_window()
    End Sub

    ''' <summary>
    ''' The pickers only mirror their value into text boxes as MM/dd/yyyy. The insert methods parse
    ''' the text boxes with IsDate/CDate, not the pickers, so a date typed directly into the box is
    ''' used as well. This one fills the option trade date box.
    ''' </summary>
    Private Sub DateTimePicker4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker4.ValueChanged
        KryptonTextBox36.Text = Format(DateTimePicker4.Value, "MM/dd/yyyy")

    End Sub

    Private Sub DateTimePicker5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker5.ValueChanged
        ' Fills the option expiration date box read by insert_option_trades.
        KryptonTextBox41.Text = Format(DateTimePicker5.Value, "MM/dd/yyyy")

    End Sub

    Private Sub DateTimePicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        ' Fills the stock/mutual fund trade date box read by insert_stock_trades.
        KryptonTextBox29.Text = Format(DateTimePicker3.Value, "MM/dd/yyyy")

    End Sub

    Private Sub KryptonButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton27.Click
        ' calculate price for given amount 
    End Sub

    Private Sub KryptonButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton28.Click
        ' calculate price for given amount 
    End Sub

    ''' <summary>
    ''' Option panel amount mode: only the total amount box (KryptonTextBox30) is editable.
    ''' insert_option_trades decides the mode by whether KryptonRadioButton10 is checked, not by
    ''' this button.
    ''' </summary>
    Private Sub KryptonRadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton9.CheckedChanged
        'radio amount
        KryptonTextBox30.Enabled = True
        KryptonTextBox34.Enabled = False
        KryptonTextBox35.Enabled = False
        KryptonTextBox37.Enabled = False
        KryptonButton28.Enabled = False
    End Sub

    ''' <summary>
    ''' Option panel price mode: price (37), commission (35) and fee (34) become editable along with
    ''' KryptonButton28, and the amount box is disabled.
    ''' </summary>
    Private Sub KryptonRadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton10.CheckedChanged
        'radi price
        KryptonTextBox30.Enabled = False
        KryptonTextBox34.Enabled = True
        KryptonTextBox35.Enabled = True
        KryptonTextBox37.Enabled = True
        KryptonButton28.Enabled = True
    End Sub

    ''' <summary>
    ''' Stock panel price mode: price (28), commission (31) and fee (32) are editable and amount
    ''' (33) is not. insert_stock_trades checks KryptonRadioButton7 to choose this mode.
    ''' </summary>
    Private Sub KryptonRadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton7.CheckedChanged
        ' stock price
        KryptonTextBox28.Enabled = True
        KryptonTextBox31.Enabled = True
        KryptonTextBox32.Enabled = True
        KryptonTextBox33.Enabled = False
        KryptonButton27.Enabled = True
    End Sub

    ''' <summary>
    ''' Stock panel amount mode: only the amount box is editable, matching the branch in
    ''' insert_stock_trades that derives the price from the amount.
    ''' </summary>
    Private Sub KryptonRadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton8.CheckedChanged
        'stock amount
        KryptonTextBox28.Enabled = False
        KryptonTextBox31.Enabled = False
        KryptonTextBox32.Enabled = False
        KryptonTextBox33.Enabled = True
        KryptonButton27.Enabled = False
    End Sub

    ''' <summary>
    ''' Validates the stock/mutual fund entry page and inserts one row into Stock_Trans for the
    ''' current portfolio. Each failed check shows a message and returns before anything is written.
    ''' Success or database failure is reported through fill_message or fill_error.
    ''' </summary>
    Public Sub insert_stock_trades(ByVal type As Integer)


        '************* VARAIBLES FOR THE INSERTION *******************************
        Dim btypestring As String = "Bought"
        Dim sprice As Double            ' stock  Price
        Dim scomm As Double             ' stock  commision 
        Dim sfee As Double              ' stock  fee
        Dim squantity As Double         ' stock quanity
        Dim iterra As Long
        Dim originalprice As Double     ' stock  orginal price
        '*************************************************************************

        Dim suniquesym As String        ' symbol of the stock 
        Dim spdate As DateTime
        ' getting the symbol of the stock 
        If (KryptonTextBox26.Text <> "") Then
            ' Only an empty string is rejected; the symbol is stored exactly as typed, spaces and
            ' letter case included.
            suniquesym = KryptonTextBox26.Text
        Else
            MessageBox.Show("Invalid Symbol,may be blank , Please try again ")
            Return
        End If


        'getting quantity 
        If Not is_valid_input(KryptonTextBox27.Text, squantity, "quantity") Then
            Return
        End If

        ' Rejecting zero and negative quantities also keeps the amount-mode division below from
        ' dividing by zero.
        If squantity <= 0 Then
            MessageBox.Show("Invalid Quantity,Can't be zero")
            Return
        End If

        ' Indexes 0–3 map to the stored trade kinds. With no selection (-1) the "Bought" default
        ' set at declaration is kept.
        Select Case KryptonComboBox6.SelectedIndex

            Case 0
                btypestring = "Bought"
            Case 1
                btypestring = "Sold"
            Case 2
                btypestring = "Short"
            Case 3
                btypestring = "Cover"
        End Select


        'getting input for the price / amount and comsnion / fee 
        If KryptonRadioButton7.Checked = False Then
            'getting amount value 
            If Not is_valid_input(KryptonTextBox33.Text, originalprice, "Amount") Then
                Return
            End If
            ' calculating price based on the amount entered 
            sprice = originalprice / squantity
            ' Amount mode treats the entry as a total: 1500 for 100 shares stores a price of 15
            ' with zero commission and fee, so any costs must already be in the amount.
            scomm = 0
            sfee = 0
        Else
            'getting price 
            If Not is_valid_input(KryptonTextBox28.Text, sprice, "Price") Then
                ' In price mode all three boxes must be numeric. An empty commission or fee box
                ' fails IsNumeric, so the user has to type 0.
                Return
            End If

            'getting comsion 
            If Not is_valid_input(KryptonTextBox31.Text, scomm, "Commision") Then
                Return
            End If

            'Getting Fee 
            If Not is_valid_input(KryptonTextBox32.Text, sfee, "Fee") Then
                Return
            End If


        End If

        'getting date 
        If IsDate(KryptonTextBox29.Text) Then
            ' CDate parses using the current culture, the same rule IsDate applied just above.
            spdate = CDate(KryptonTextBox29.Text)
        Else
            MessageBox.Show("Invalid Date , Try again !")
            Return
        End If

        'inserting the stock transaction
        iterra = sqliteDAL.get_max_trx_id(dbFile, "Stock_Trans", curr_port_index)
        ' The value from get_max_trx_id for Stock_Trans in this portfolio is passed as the new
        ' row's transaction id. Exceptions raised inside sqliteDAL are not caught here and reach
        ' the click handler.
        If sqliteDAL.ins1Transaction(curr_port_index, dbFile, iterra, suniquesym, _
                                squantity, spdate, btypestring, _
                                sprice, scomm, sfee) Then
            fill_message("Stock/MF Trade successfully added ")

        Else
            fill_error("Error in adding , Stock/MF Trade")
        End If

    End Sub
    ''' <summary>
    ''' The option counterpart of insert_stock_trades. It also reads the underlier, an optional
    ''' option symbol, strike price, multiplier, call/put type and expiration date, then inserts one
    ''' row into Opt_Trans.
    ''' </summary>
    Public Sub insert_option_trades()

        Dim btypestring As String = "Bought"
        Dim sprice As Double
        Dim scomm As Double
        Dim sfee As Double
        Dim squantity As Double
        Dim iterra As Long

        Dim oprice As Double
        Dim underlier As String
        Dim optskprice As Double
        Dim strikedate As String
        Dim optiontypestring As String
        Dim spdate As DateTime
        Dim expdate As DateTime
        Dim originalprice As Double

        ' getting the symbol of the Option
        If (KryptonTextBox39.Text <> "") Then
            underlier = KryptonTextBox39.Text
        Else
            MessageBox.Show("Invalid Symbol,may be blank , Please try again ")
            Return
        End If

        ' getting the symbol of the Option
        If (KryptonTextBox43.Text = "") Then
            ' strikedate takes the text of KryptonTextBox43, or the underlier when that box is
            ' empty, and is passed as the last insert argument.
            strikedate = underlier
        Else
            strikedate = KryptonTextBox43.Text
        End If

        'getting quantity 
        If Not is_valid_input(KryptonTextBox38.Text, squantity, "quantity") Then
            Return
        End If

        If squantity <= 0 Then
            MessageBox.Show("Invalid Quantity,Can't be zero")
            Return
        End If

        'getting stike price 
        If Not is_valid_input(KryptonTextBox42.Text, optskprice, "Strike Price") Then
            ' The strike price and the multiplier (read into oprice) only need to be numeric; zero
            ' or negative values go through unchanged.
            Return
        End If

        'getting multiplier
        If Not is_valid_input(KryptonTextBox40.Text, oprice, "Multiplier") Then
            Return
        End If

        ' Same index-to-kind mapping as the stock page, with "Bought" kept when nothing is
        ' selected.
        Select Case UCase(KryptonComboBox7.SelectedIndex)
            Case "0"
                btypestring = "Bought"
            Case "1"
                btypestring = "Sold"
            Case "2"
                btypestring = "Short"
            Case "3"
                btypestring = "Cover"
        End Select

        ' With no selection the option type defaults to CALL, the same as index 0.
        Select Case UCase(KryptonComboBox8.SelectedIndex)
            Case "0"
                optiontypestring = "CALL"
            Case "1"
                optiontypestring = "PUT"
            Case Else
                optiontypestring = "CALL"
        End Select

        'getting input for the price / amount and comsnion / fee 
        If KryptonRadioButton10.Checked = False Then
            'getting amount value 
            If Not is_valid_input(KryptonTextBox30.Text, originalprice, "Amount") Then
                Return
            End If
            ' calculating price based on the amount entered 
            sprice = originalprice / squantity
            ' Amount mode divides by the quantity alone: an amount of 500 for 2 contracts stores
            ' 250. The multiplier is not applied in this division.
            scomm = 0
            sfee = 0
        Else
            'getting price 
            If Not is_valid_input(KryptonTextBox37.Text, sprice, "Price") Then
                Return
            End If
            'getting comsion 
            If Not is_valid_input(KryptonTextBox35.Text, scomm, "Commision") Then
                Return
            End If
            'Getting Fee 
            If Not is_valid_input(KryptonTextBox34.Text, sfee, "Fee") Then
                Return
            End If
        End If
        'getting buy date 
        If IsDate(KryptonTextBox36.Text) Then
            ' The trade date comes from KryptonTextBox36, which DateTimePicker4 fills.
            spdate = CDate(KryptonTextBox36.Text)
        Else
            MessageBox.Show("Invalid Date , Try again !")
            Return
        End If
        'getting expiration  date 

        If IsDate(KryptonTextBox41.Text) Then
            ' Any valid date is accepted as the expiry; it is not compared with the trade date.
            expdate = CDate(KryptonTextBox41.Text)
        Else
            MessageBox.Show("Invalid Expiration Date , Try again !")
            Return
        End If

        ' The id comes from Opt_Trans, so stock and option ids are fetched per table and per
        ' portfolio.
        iterra = sqliteDAL.get_max_trx_id(dbFile, "Opt_Trans", curr_port_index)
        If sqliteDAL.ins1optTransaction(curr_port_index, dbFile, iterra, underlier, _
           squantity, spdate, btypestring, _
                                        sprice, scomm, sfee, _
                                        optiontypestring, expdate, optskprice, _
                                        scomm, oprice, strikedate) Then
            fill_message("Option Trade successfully added ")

        Else
            fill_error("Error in adding , Option Trade")
        End If

    End Sub

    ''' <summary>
    ''' Returns True and sets outvalue when invalue is numeric; otherwise it shows "Invalid
    ''' &lt;message&gt;, Try again, Must be numeric" and returns False. outvalue is assigned only on
    ''' success, so callers must return on False. IsNumeric and CDbl follow the current culture, so
    ''' "1,250.50" becomes 1250.5 where the comma is the group separator.
    ''' </summary>
    Public Function is_valid_input(ByVal invalue As String, ByRef outvalue As Double, ByVal message As String) As Boolean


        If IsNumeric(invalue) Then
            Try
                outvalue = CDbl(invalue)
            Catch ex As Exception
                MessageBox.Show("Invalid " & message & ", Try again, Must be numeric ")
                Return False
            End Try
        Else
            MessageBox.Show("Invalid " & message & ", Try again, Must be numeric")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Switches to the record layout: left nav page 0, splitter at 200, PortCombo moved into
    ''' KryptonPage9 (Controls.Add takes it out of its previous parent), check set item 1, then the
    ''' transaction window.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        'record toolbar button 

        Leftnav.SelectedIndex = 0
        KryptonSplitContainer1.SplitterDistance = 200
        KryptonPage9.Controls.Add(PortCombo)
        KryptonCheckSet1.CheckedIndex = 1
        show_trans_window()


    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click


        'report toolbar button 
        Leftnav.SelectedIndex = 1
        ' curr_state 4 marks the report view; CopyToolStripMenuItem_Click copies only in states 2
        ' and 3, or when Leftnav is on page 2.
        curr_state = 4
        show_current_windiw(curr_state)
        KryptonSplitContainer1.SplitterDistance = 240


        reportsgroup.ValuesPrimary.Heading = "Gains and Losses"


        TreeView1.ExpandAll()
        TreeView1.Focus()
        ' Requires the tree to have at least one root node with a child; otherwise the indexing
        ' throws.
        TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
        ' Fills the two portfolio list boxes, then selects the first item of each only when it is
        ' non-empty, so an empty list is not indexed.
        pop_port_listbox(Leftlist, rightlist)

        If rightlist.Items.Count > 0 Then
            rightlist.SelectedItem = rightlist.Items(0)


        End If

        If Leftlist.Items.Count > 0 Then
            Leftlist.SelectedItem = Leftlist.Items(0)


        End If


    End Sub

    ''' <summary>
    ''' Same layout switch as the record button, but selects check set item 2 and opens the import
    ''' window.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        'import toolbar button   

        Leftnav.SelectedIndex = 0
        KryptonSplitContainer1.SplitterDistance = 200
        KryptonPage9.Controls.Add(PortCombo)
        KryptonCheckSet1.CheckedIndex = 2
        show_import_window()


    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' Only shows a confirmation. Trades are written when entered, by insert_stock_trades and
        ' insert_option_trades through sqliteDAL.
        MessageBox.Show("All Portfolios Saved ")
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' Same confirmation-only behaviour as the toolbar save button.
        MessageBox.Show("All Portfolios in the file are saved ")
    End Sub


    Private Sub PurchaseSimplyTrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseSimplyTrackToolStripMenuItem.Click

        ' Loads the purchase page into the embedded WebBrowser, then selects the first pages of
        ' Leftnav and KryptonNavigator1 so it is visible.
        WebBrowser1.Navigate("http://www.vendor-shop.example/buy.html")
        Leftnav.SelectedIndex = 0
        KryptonNavigator1.SelectedIndex = 0
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click

        ' The grid is chosen by the impnav1 tab: page 0 is transgrid and any other page is
        ' Optiongrid. Select all runs only when the grid already has at least one selected cell.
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

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        ' Cut copies the selected rows, as the grid's Copy does, then deletes them, as its Delete
        ' Selected does. Both pick the grid of the active impnav1 tab and act only on a selection.
        ToolStripMenuItem6_Click(sender, e)
        ' The copy runs first so the clipboard holds the rows before the delete removes them.
        ToolStripMenuItem9_Click(sender, e)


    End Sub

    ''' <summary>
    ''' Copies the selected cells of the grid the user is looking at, found from curr_state and the
    ''' nested navigator tabs, to the clipboard. Nothing is copied when no cell is selected.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        'Copy

        If curr_state = 2 Then
            If impnav1.SelectedIndex = 0 Then
                If transgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                    Try
                        ' Clipboard.SetDataObject throws ExternalException when the clipboard
                        ' cannot be opened; only that case is caught and reported, and other
                        ' exceptions propagate.
                        Clipboard.SetDataObject(Me.transgrid.GetClipboardContent())
                    Catch ex As System.Runtime.InteropServices.ExternalException
                        Dim message As String = "Error in copying"
                        MessageBox.Show(message)
                    End Try

                End If
            Else
                If Optiongrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                    Try
                        Clipboard.SetDataObject(Me.Optiongrid.GetClipboardContent())
                    Catch ex As System.Runtime.InteropServices.ExternalException
                        Dim message As String = "Error in copying"
                        MessageBox.Show(message)
                    End Try

                End If
            End If
        End If

        ' In the match view, Matchnav page 2 picks matchgridall, matchgrid or optmatchgrid from
        ' matchnav1 tabs 0, 1 or other. Page 3 picks umstockgrid or umoptgrid from Matchnav2.
        If curr_state = 3 Then
            If Matchnav.SelectedIndex = 2 Then
                If matchnav1.SelectedIndex = 0 Then
                    If matchgridall.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                        Try
                            Clipboard.SetDataObject(Me.matchgridall.GetClipboardContent())
                        Catch ex As System.Runtime.InteropServices.ExternalException
                            Dim message As String = "Error in copying"
                            MessageBox.Show(message)
                        End Try
                    End If
                Else
                    If matchnav1.SelectedIndex = 1 Then
                        If matchgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                            Try
                                Clipboard.SetDataObject(Me.matchgrid.GetClipboardContent())
                            Catch ex As System.Runtime.InteropServices.ExternalException
                                Dim message As String = "Error in copying"
                                MessageBox.Show(message)
                            End Try
                        End If

                    Else
                        If optmatchgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                            Try
                                Clipboard.SetDataObject(Me.optmatchgrid.GetClipboardContent())
                            Catch ex As System.Runtime.InteropServices.ExternalException
                                Dim message As String = "Error in copying"
                                MessageBox.Show(message)
                            End Try
                        End If
                    End If
                End If
            ElseIf Matchnav.SelectedIndex = 3 Then
                If Matchnav2.SelectedIndex = 0 Then
                    If umstockgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                        Try
                            Clipboard.SetDataObject(Me.umstockgrid.GetClipboardContent())
                        Catch ex As System.Runtime.InteropServices.ExternalException
                            Dim message As String = "Error in copying"
                            MessageBox.Show(message)
                        End Try
                    End If
                Else
                    If umoptgrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                        Try
                            Clipboard.SetDataObject(Me.umoptgrid.GetClipboardContent())
                        Catch ex As System.Runtime.InteropServices.ExternalException
                            Dim message As String = "Error in copying"
                            MessageBox.Show(message)
                        End Try
                    End If
                End If
            End If
        End If
        ' This check is independent of curr_state. If a curr_state branch also copied, the
        ' tracking grid's content replaces it on the clipboard. Only tracknav pages 0 and 2 have
        ' grids to copy.
        If Leftnav.SelectedIndex = 2 Then
            If tracknav.SelectedIndex = 0 Then
                If currGridView.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                    Try
                        Clipboard.SetDataObject(Me.currGridView.GetClipboardContent())
                    Catch ex As System.Runtime.InteropServices.ExternalException
                        Dim message As String = "Error in copying"
                        MessageBox.Show(message)
                    End Try
                End If

            ElseIf tracknav.SelectedIndex = 2 Then
                If allGridView.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                    Try
                        Clipboard.SetDataObject(Me.allGridView.GetClipboardContent())
                    Catch ex As System.Runtime.InteropServices.ExternalException
                        Dim message As String = "Error in copying"
                        MessageBox.Show(message)
                    End Try
                End If
            End If
        End If

    End Sub

End Class
