' Runs the import wizard, which reads trades from a broker file or an online statement download
' and shows them in grids for review before saving. brnnext_Click dispatches on the current Impnav
' page. Page 0 either parses the file or logs in online. Page 1 turns the file, or the downloaded
' statement, into rows in transgrid and Optiongrid. Page 2 saves those rows. The shared form field
' filename carries the chosen path into the file readers, and myconn carries the online session
' from the login step to the download step, so page 0 must run before page 1 can download.
Imports System.IO
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SQLite
Imports System
Imports OneWayXLib
Imports System.Runtime.InteropServices
Imports System.Collections.Specialized
Imports System.Collections

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Each step returns early through GoTo finish when it fails, which skips the page advance at
    ''' the end, so the user stays on the same page to retry. Steps that succeed fall through to the
    ''' shared advance code after End Select.
    ''' </summary>
    Private Sub brnnext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnnext.Click

        Select Case Me.Impnav.SelectedIndex
            Case 0
                Try
                    ' Clearing can throw, for example when a grid is bound or still being edited.
                    ' The exception is swallowed so that the wizard can continue even with stale
                    ' rows.
                    Me.transgrid.Rows.Clear()
                    Me.Optiongrid.Rows.Clear()
                Catch ex As Exception
                End Try
                'import typr transaction
                If KryptonRadioButton1.Checked = True Then


                    save_import_settings()
                    ' The OFX and TXF readers take the path from filename, so a typed path is read
                    ' here, as pre_process does for the other file types.
                    filename = KryptonTextBox2.Text
                    ' OFX (index 3) and TXF (index 5) files need no column mapping. On success
                    ' they move Impnav on one page here, and the shared advance after End Select
                    ' moves it on again, so the mapping step is skipped and the review page comes
                    ' up at once.
                    If ftypecombo.SelectedIndex = 3 Then
                        Me.Cursor = Cursors.WaitCursor
                        Dim found As Boolean = process_ofx_file()


                        If found = True Then

                            Impnav.SelectedIndex = Impnav.SelectedIndex + 1
                            btnnext.Enabled = True
                            impnav1.SelectedIndex = 0
                            btnnext.Text = "Accept"
                            fill_message("OFX file import is success")
                        Else

                            MessageBox.Show("Error in processing OFX file ")
                            btnnext.Enabled = True
                            Exit Sub

                        End If

                    ElseIf ftypecombo.SelectedIndex = 5 Then
                        Me.Cursor = Cursors.WaitCursor
                        Dim found As Boolean = process_txf_file()
                        If found = True Then

                            Impnav.SelectedIndex = Impnav.SelectedIndex + 1
                            btnnext.Enabled = True
                            impnav1.SelectedIndex = 0
                            btnnext.Text = "Accept"
                            fill_message("TXF file import is success")
                        Else

                            MessageBox.Show("Error in processing TXF file ")
                            btnnext.Enabled = True
                            Exit Sub

                        End If

                    Else


                        ' Broker index 14 uses the second mapping grid, which gets no saved column
                        ' mapping and no action checkbox. Every other broker uses mapgrid, which
                        ' is pre-filled from the saved import sequence.
                        If btypecombo.SelectedIndex = 14 Then

                            impnav2.SelectedIndex = 2
                            mapgrid2.Dock = DockStyle.Fill
                            mapgrid2.Visible = True
                            actionCheckBox.Visible = False
                            Me.Cursor = Cursors.WaitCursor
                            Dim found As Boolean = pre_process_matched()
                            If found = True Then
                                Me.Cursor = Cursors.Default
                            Else

                                GoTo finish
                            End If

                        Else


                            mapgrid.Dock = DockStyle.Fill
                            Me.KryptonGroup1.Visible = False
                            Me.mapgrid.Visible = True
                            actionCheckBox.Visible = True
                            Me.Cursor = Cursors.WaitCursor
                            Dim found As Boolean = pre_process()
                            If found = True Then
                                impnav2.SelectedIndex = 0
                                Me.Cursor = Cursors.Default
                            Else

                                GoTo finish
                            End If
                        End If
                    End If
                Else ' not import but download
                    impnav2.SelectedIndex = 1
                    Me.Cursor = Cursors.WaitCursor
                    Me.KryptonGroup1.Visible = True
                    Me.KryptonGroup1.Dock = DockStyle.Fill
                    Me.mapgrid.Visible = False
                    actionCheckBox.Visible = False
                    ' Each visit to this step opens a new session. The same object is reused on
                    ' page 1 to download the statement, so this login must come before that
                    ' download.
                    myconn = New OFX


                    Dim acctlist As New ArrayList
                    ' When no broker URL is set, a default OFX endpoint with FID 0 is used.
                    If binfo.Burl = Nothing Then
                        binfo.Burl = "https://ofx.etrade.com/cgi-ofx/etradeofx"
                        binfo.FID = 0
                    End If
                    myconn.URL = binfo.Burl
                    myconn.UID = KryptonTextBox16.Text
                    myconn.PWD = KryptonTextBox17.Text
                    myconn.Generate_ACT_XML_STRING(binfo.FID, binfo.ORGID)
                    Dim msg As OFX.OFXmessage = myconn.OFXLogin

                    ' A code of 0 is treated as a successful login. Any other code is shown
                    ' together with its message, and the sub exits before the page advance, so the
                    ' user stays on the login page.
                    If msg.code = 0 Then
                        acctlist = myconn.get_acct_info
                        onlineacctComboBox.Items.Clear()
                        If acctlist IsNot Nothing Then
                            For Each acct As String In acctlist
                                onlineacctComboBox.Items.Add(acct.ToString)
                                ' The account shown (index 0) is the one downloaded until another is picked.
                                binfo.acctnum = onlineacctComboBox.Items(0).ToString
                                onlineacctComboBox.SelectedIndex = 0

                            Next
                            fill_message("Congratulations! You have successfully connected to your brokerage account, Select your account, Select download all available trades if you are downloading first time, If not select the last downloaded date")

                        End If
                        Me.mapgrid.Dock = DockStyle.None
                        Me.KryptonGroup1.Visible = True
                        Me.mapgrid.Visible = False
                        actionCheckBox.Visible = False



                    Else
                        fill_error(msg.message & " Error code:" & msg.code)
                        btnnext.Enabled = True
                        Me.Cursor = Cursors.Default
                        Exit Sub

                    End If

                    Me.Cursor = Cursors.Default

                End If

            Case 1


                If KryptonRadioButton1.Checked = True Then
                    ' Broker 14 must be parsed with process_file_matched, because its mapping came
                    ' from mapgrid2.
                    If btypecombo.SelectedIndex = 14 Then
                        Me.Cursor = Cursors.WaitCursor
                        Dim found As Boolean = process_file_matched()
                        If found = True Then

                            ' Moving the split container onto KryptonPage3 puts the result grids
                            ' on the review page. The tab that opens is stock trades when there
                            ' are any, then options when there are only options, and otherwise the
                            ' stock tab.
                            KryptonPage3.Controls.Add(KryptonSplitContainer3)
                            If Me.transgrid.RowCount > 0 Then
                                impnav1.SelectedIndex = 0

                            ElseIf Optiongrid.RowCount > 0 Then
                                impnav1.SelectedIndex = 1
                            Else
                                impnav1.SelectedIndex = 0
                            End If

                        Else

                            GoTo finish
                        End If
                    Else

                        Me.Cursor = Cursors.WaitCursor
                        Dim found As Boolean = process_file()
                        If found = True Then

                            KryptonPage3.Controls.Add(KryptonSplitContainer3)
                            If Me.transgrid.RowCount > 0 Then
                                impnav1.SelectedIndex = 0

                            ElseIf Optiongrid.RowCount > 0 Then
                                impnav1.SelectedIndex = 1
                            Else
                                impnav1.SelectedIndex = 0
                            End If

                        Else

                            GoTo finish
                        End If
                    End If


                Else


                    Me.Cursor = Cursors.WaitCursor
                    Dim sdate As Date
                    Dim edate As Date

                    'use online Date
                    If KryptonRadioButton3.Checked = True Then
                        sdate = Date.Now
                        sdate = sdate.AddMonths(-36)
                        edate = Date.Now
                    Else
                        sdate = DateTimePicker1.Value
                        edate = DateTimePicker2.Value

                    End If
                    fill_message("Processing downloaded trades...........")
                    Dim found As Boolean = process_online_trades(sdate, edate)
                    If found = True Then

                        KryptonPage3.Controls.Add(KryptonSplitContainer3)

                    Else
                        fill_error("Error in Processing downloaded trades, may be there are no trades ")
                        GoTo finish
                    End If

                End If
                btnnext.Text = "Accept"
                Me.Cursor = Cursors.Default
            Case 2


                ' The radio button chooses whether save_trans treats the quantities as shares.
                ' Once the trades are saved, the online session is dropped and the form switches
                ' to the transactions view (state 2), which lists all transactions.
                Dim shares As Boolean = KryptonRadioButton5.Checked
                save_trans(shares)
                myconn = Nothing
                KryptonCheckSet1.CheckedIndex = 1
                curr_state = 2
                'go to transaction page:
                Me.Cursor = Cursors.WaitCursor
                tradenav.SelectedIndex = 0
                show_current_windiw(curr_state)
                Disply_transactions("all")
                Me.Cursor = Cursors.Default
        End Select
        ' The wizard advances one page, or wraps back to page 0 when it is already on the last
        ' page.
        If Me.Impnav.SelectedIndex = Me.Impnav.Pages.Count - 1 Then
            Me.Impnav.SelectedIndex = 0
        Else
            Me.Impnav.SelectedIndex = Me.Impnav.SelectedIndex + 1
        End If
finish:
        btnnext.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Stores the broker and file type as combo indices, not as text, together with the path, so
    ''' they stay valid only while the order of the combo items stays the same.
    ''' </summary>
    Public Sub save_import_settings()

        My.Settings.fimp_bname = Me.btypecombo.SelectedIndex
        My.Settings.fimp_ftype = Me.ftypecombo.SelectedIndex
        My.Settings.fimp_filename = Me.KryptonTextBox2.Text
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Going back from page 0 wraps round to the last page, which is the save step, so the button
    ''' is relabelled Accept. Any other back step is labelled Next.
    ''' </summary>
    Private Sub brnprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprev.Click

        If Me.Impnav.SelectedIndex = 0 Then
            Me.Impnav.SelectedIndex = Me.Impnav.Pages.Count - 1
            btnnext.Text = "Accept"
        Else
            Me.Impnav.SelectedIndex = Me.Impnav.SelectedIndex - 1
            btnnext.Text = "Next"
        End If

    End Sub


    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click


        ' Only a path that exists is taken. Both the text box and the shared filename field are
        ' set, so the OFX and TXF readers, which read filename, see the choice.
        Dim objReader As New OpenFileDialog()

        objReader.FilterIndex = 2
        objReader.RestoreDirectory = True
        If objReader.ShowDialog() = DialogResult.OK Then
            If File.Exists(objReader.FileName) Then

                KryptonTextBox2.Text = objReader.FileName
                filename = KryptonTextBox2.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Stock trades come from Importfile.process_txf_file_stock. The option list handed to
    ''' attached_to_grid is always the empty list made here, so TXF imports yield only stock rows.
    ''' </summary>
    Private Function process_txf_file() As Boolean

        Dim ofxobj1 As New ST2008_1.OFXIMP
        Dim start_ddate As Date = "01/01/2000" ' for all
        Dim end_ddate As Date = Today
        Dim Ototaltrans As List(Of SimplyTrackimp.opttrans)
        Dim Ntotaltrans As List(Of SimplyTrackimp.transactions)
        Dim tfile As New SimplyTrackimp.Importfile
        ' create_empty_tables runs before any check, so a failed import still leaves the tables
        ' empty.
        create_empty_tables()
        If IO.File.Exists(filename) = False Then
            fill_error("The file " & filename & " does not exists,make sure you provide correct file ")
            Return False
        End If
        Ototaltrans = New List(Of SimplyTrackimp.opttrans)
        ofxobj1.OFXFILE = filename
        ofxobj1.load_buffer()

        Ntotaltrans = tfile.process_txf_file_stock(filename)
        ' Only a Nothing result fails here. An empty list still goes on to attached_to_grid.
        If Ntotaltrans Is Nothing Then
            fill_error("No Stock Trades or Option in the File ")
            Return False
        End If

        Try
            attached_to_grid(Ntotaltrans, Ototaltrans)

        Catch ex As Exception
            fill_error("Error in processing OFX file  " & ex.Message)
            Return False

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Parses both stock and option trades from a fixed early start date up to today, so every
    ''' trade in the file is taken. It fails only when both lists come back empty.
    ''' </summary>
    Private Function process_ofx_file() As Boolean

        Dim ofxobj1 As New ST2008_1.OFXIMP
        create_empty_tables()
        Dim start_ddate As Date = "01/01/2000" ' for all
        Dim end_ddate As Date = Today
        Dim Ototaltrans As List(Of SimplyTrackimp.opttrans)
        Dim Ntotaltrans As List(Of SimplyTrackimp.transactions)
        If IO.File.Exists(filename) = False Then
            fill_error("The file " & filename & " does not exists,make sure you provide correct file ")
            Return False
        End If

        ofxobj1.OFXFILE = filename
        ofxobj1.load_buffer()

        Ntotaltrans = ofxobj1.process_ofx_file_stock(start_ddate, end_ddate)
        Ototaltrans = ofxobj1.process_ofx_file_options(start_ddate, end_ddate)
        If Ototaltrans.Count = 0 And Ntotaltrans.Count = 0 Then
            fill_error("No Stock Trades or Option in the File ")
            Return False
        End If

        Try
            attached_to_grid(Ntotaltrans, Ototaltrans)

        Catch ex As Exception
            fill_error("Error in processing OFX file  " & ex.Message)
            Return False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Converts the chosen file to the common format, then loads up to three sample lines into
    ''' mapgrid, one field per row and one sample line per column (columns 0 to 2). Column 3 is a
    ''' combo whose starting value comes from the saved import sequence. If the file is missing,
    ''' Exit Function returns the default False.
    ''' </summary>
    Private Function pre_process() As Boolean
        Dim m As Integer
        Dim x As Integer

        Dim alines() As String
        Dim buffer() As String = Nothing
        Dim comprow As String = ""


        ' The saved sequence is a comma list of field positions. Entry 0 is Date, 1 Symbol, 2
        ' Quantity, 3 Action, 4 Price, 5 Commision, 6 Fee, 7 Amount, 8 Option_type, 9
        ' Option_ExpireDate and 10 Option_Strike. The default of -1 matches no row, so every row
        ' stays Ignore.
        Dim curr_in() As String = {"-1", "-1", "-1", "-1", "-1", "-1", "-1", "-1"}

        comprow = My.Settings.import_sequence
        filename = KryptonTextBox2.Text
        If IO.File.Exists(filename) = False Then

            fill_error("The file " & filename & " does not exists,make sure you provide correct file ")
            Exit Function
        Else
            Dim sfile As New SimplyTrackimp.Importfile
            If sfile.convert_to_st(filename, ftypecombo.SelectedIndex, btypecombo.SelectedIndex, comprow) = False Then
                fill_error("Error in converting file to Simply Track Format")
                Return False

            End If

            alines = sfile.preprocessfile(filename, ftypecombo.SelectedIndex)
            If alines Is Nothing Then
                GoTo label1
            Else


                ' A file that gives only one line (UBound 0) is treated as having nothing to map.
                If UBound(alines) = 0 Then
                    GoTo label1
                Else
                    x = 0
                    If comprow <> "" Then
                        curr_in = comprow.Split(",")
                    End If

                    For m = 0 To 2
                        Try
                            buffer = alines(m).Split(",")
                            ' The row count follows the number of comma fields in each sample
                            ' line. For example, a line of 6 fields gives rows 0 to 5.
                            Me.mapgrid.RowCount = UBound(buffer) + 1
                        Catch ex As Exception

                        End Try
                        Try
                            For z As Integer = 0 To UBound(buffer)
                                Dim acell As DataGridViewComboBoxCell = Me.mapgrid.Rows(z).Cells(3)

                                If m = 0 Then
                                    'call it intellegent map

                                    acell.Value = "Ignore"
                                    Try
                                        ' Select Case takes the first position that matches. With
                                        ' the sequence "0,1,2,3,4", row 0 becomes Date, row 1
                                        ' Symbol, row 2 Quantity, row 3 Action and row 4 Price. A
                                        ' non-numeric entry makes CInt throw, and the catch leaves
                                        ' the row as Ignore.
                                        Select Case z
                                            Case CInt(curr_in(1))

                                                acell.Value = "Symbol"

                                            Case CInt(curr_in(3))

                                                acell.Value = "Action"
                                            Case CInt(curr_in(4))

                                                acell.Value = "Price"
                                            Case CInt(curr_in(2))

                                                acell.Value = "Quantity"
                                            Case CInt(curr_in(0))

                                                acell.Value = "Date"
                                            Case Else

                                                acell.Value = "Ignore"
                                        End Select
                                    Catch ex As Exception

                                    End Try

                                    ' These checks run after the Select, so they override it when
                                    ' two entries name the same row. An index past the end of
                                    ' curr_in, for example when fewer than 9 positions were saved,
                                    ' throws and is swallowed, and the earlier value is kept.
                                    Try
                                        If curr_in(5) = z Then

                                            acell.Value = "Commision"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        If curr_in(6) = z Then

                                            acell.Value = "Fee"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        If curr_in(7) = z Then

                                            acell.Value = "Amount"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        If curr_in(8) = z Then

                                            acell.Value = "Option_type"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        If curr_in(9) = z Then
                                            acell.Value = "Option_ExpireDate"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        If curr_in(10) = z Then

                                            acell.Value = "Option_Strike"
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                                Me.mapgrid.Rows(z).Cells(x).Value = buffer(z)
                            Next
                            x += 1
                        Catch ex As Exception
                            MessageBox.Show("Error occured , continue to run" & ex.Message)
                        End Try

                    Next

                    Try
                        ' When the saved Action position is 25, the action checkbox starts ticked.
                        If curr_in(3) = 25 Then
                            actionCheckBox.Checked = True
                        End If

                    Catch ex As Exception
                        fill_error("Error occured , continue to run" & ex.Message)
                    End Try
                    fill_message("Click combobox in the last column, and choose the corresponding item that matches your data")
                    Return True

                End If
            End If
        End If
label1:
        Return False
    End Function

    ''' <summary>
    ''' Runs the same conversion and sampling as pre_process, but fills mapgrid2 and sets every
    ''' combo to Ignore. No saved sequence is applied, so the user maps each column by hand.
    ''' </summary>
    Private Function pre_process_matched() As Boolean
        Dim m As Integer
        Dim x As Integer

        Dim alines() As String
        Dim buffer() As String = Nothing
        Dim comprow As String = ""

        comprow = My.Settings.import_sequence
        filename = KryptonTextBox2.Text
        If IO.File.Exists(filename) = False Then

            fill_error("The file " & filename & " does not exists,make sure you provide correct file ")
            Exit Function
        Else
            Dim sfile As New SimplyTrackimp.Importfile
            If sfile.convert_to_st(filename, ftypecombo.SelectedIndex, btypecombo.SelectedIndex, comprow) = False Then
                fill_error("Error in converting file to Simply Track Format")
                Return False

            End If

            alines = sfile.preprocessfile(filename, ftypecombo.SelectedIndex)
            If alines Is Nothing Then
                GoTo label1
            Else


                If UBound(alines) = 0 Then
                    GoTo label1
                Else
                    x = 0

                    For m = 0 To 2
                        Try
                            buffer = alines(m).Split(",")
                            Me.mapgrid2.RowCount = UBound(buffer) + 1
                        Catch ex As Exception

                        End Try
                        Try
                            For z As Integer = 0 To UBound(buffer)
                                Dim acell As DataGridViewComboBoxCell = Me.mapgrid2.Rows(z).Cells(3)

                                acell.Value = "Ignore"

                                Me.mapgrid2.Rows(z).Cells(x).Value = buffer(z)
                            Next
                            x += 1
                        Catch ex As Exception
                            MessageBox.Show("Error occured , continue to run" & ex.Message)
                        End Try

                    Next

                    fill_message("Click combobox in the last column, and choose the corresponding item that matches your data")
                    Return True

                End If
            End If
        End If
label1:
        Return False
    End Function
    ''' <summary>
    ''' The download window is widened by 10 days at each end, but parsing uses the unwidened dates.
    ''' Trades near the edges are therefore requested but then kept only if they fall inside the
    ''' chosen range.
    ''' </summary>
    Private Function process_online_trades(ByVal sdate As Date, ByVal edate As Date) As Boolean

        Dim Ototaltrans As List(Of SimplyTrackimp.opttrans)
        Dim Ntotaltrans As List(Of SimplyTrackimp.transactions)
        Dim newaccount As NameValueCollection = New NameValueCollection()
        Dim ofxobj1 As New ST2008_1.OFXIMP

        create_empty_tables()
        ' Without the session from the page 0 login there is nothing to download. Only a message
        ' is shown, and the function ends with the default False.
        If myconn Is Nothing Then
            fill_message("Online Connection lost Click on Step 1 of the import and try again")
        Else

            ' The server expects dates as a compact timestamp such as yyyyMMddHHmmss. "DTSRART" is
            ' the name the OFX object exposes.
            myconn.DTSRART = (DateAdd(DateInterval.Day, -10, sdate)).ToString("yyyyMMddHHmmss")
            myconn.DTEND = (DateAdd(DateInterval.Day, +10, edate)).ToString("yyyyMMddHHmmss")
            myconn.Generate_STMT_XML_STRING(binfo.acctnum, binfo.FID, binfo.ORGID)
            If myconn.get_ofx_statement Then
                fill_message("Statement Download complete")
            Else
                fill_error("Statement Download error")
                Return False
            End If


            ' The statement is parsed from this file in the user's Personal folder, not from
            ' myconn, so the download must have written there for parsing to find any trades.
            ofxobj1.OFXFILE = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\STOFXdownload1.txt"
            ofxobj1.load_buffer()

            Ntotaltrans = ofxobj1.process_ofx_file_stock(sdate, edate)
            Ototaltrans = ofxobj1.process_ofx_file_options(sdate, edate)
            ' Fails only when both lists are empty. If just one is empty it is still passed on
            ' to attached_to_grid.
            If Ototaltrans.Count = 0 And Ntotaltrans.Count = 0 Then
                fill_error("No Stock Trades or Option in the File ")
                Return False
            End If

            Try
                attached_to_grid(Ntotaltrans, Ototaltrans)

            Catch ex As Exception
                fill_error("Error in processing Online import file  " & ex.Message)
                Return False


            End Try
            fill_message("your Trades are successfully read into simply Track, you can modify these trades and then click on accept trades")
            Return True
        End If
    End Function

End Class
