' Sets up the main form at startup and drives the report-selection panel. Load first settles which
' database file and portfolio to use, creating the file or a sample portfolio when either is
' missing. It then fills the portfolio combo, writes registry keys on first run, optionally asks
' for a password, checks license status through a OneWay object, and finally runs dedupport. The
' two move buttons shift portfolio names between Leftlist and rightlist, and the tree-node handler
' needs at least one name in rightlist before it shows report options. get_port_selected turns the
' rightlist names back into portfolio indexes.
Imports System.Data.SQLite
Imports System.IO
Imports OneWayX


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Settles the database and portfolio before anything reads them, so that by the time the combo
    ''' is filled and the name is looked up, dbFile names a file that exists and curr_port_index
    ''' names a portfolio in it. All later steps assume this.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' mystreg handles every key read and write in this method, including the appdata path, the
        ' overview date, the first-run keys and the password flag.
        Dim mystreg As New SimplyTrack.Stregisty
        Dim date_last_run As DateTime
        Dim start_diff As TimeSpan

        tradenav_Click_flag = False ' initialize the flag

        ' curr_state records which window the form shows; btnreport_Click later sets it to 5,
        ' while the window shown at startup is chosen by passing -3 directly.
        curr_state = 0
        'toolstrip label 3 is license
        ToolStripLabel3.Text = "Trial Version"

        'automatically create a db if settings is NIL
        If My.Settings.dbfile = "NIL" Then
            ' "NIL" in settings means no file has been chosen yet, so a default file is built in
            ' myDocumentsFolder. Its path is saved back to settings, so the next start takes the
            ' Else branch.
            dbFile = myDocumentsFolder & "\st_sample.std"
            create_new_file(dbFile) ' create new file makes the tables with the Sample Portfolio and no records

            My.Settings.dbfile = dbFile
            ' Index 0 points at the portfolio that create_new_file makes in the new file, so the
            ' stored index is valid from the start.
            My.Settings.curr_port_index = 0
            My.Settings.show_neg = 1 ' by default all negative can be shown

            curr_port_index = 0
            ' Saving right away keeps the chosen path even if the program closes before a normal
            ' shutdown, so the default file is not made again on the next start.
            My.Settings.Save()
            Me.Text = "Simply Track ( " & dbFile & " )"
            populate_portcombo(curr_port_index)
            curr_port_name = get_port_name_fromindex(curr_port_index)

        Else
            ' even though the setting has db file check if the db exists else create new
            dbFile = My.Settings.dbfile
            ' The settings may point at a file that has since been deleted or moved. In that case
            ' a new file is created at the same path rather than switching to the default.
            If Not (File.Exists(dbFile)) Then
                create_new_file(dbFile)
            End If
            ' now check if the port name exists against the id given in the settings
            curr_port_index = My.Settings.curr_port_index
            ' The stored index may not match any portfolio in this file, for example after the
            ' file was just recreated. The sample portfolio is then added and the index reset to
            ' 0, but the reset index is not written back to My.Settings here.
            If Not (is_port_exists(dbFile, curr_port_index)) Then
                create_sample_portfolio(dbFile)
                curr_port_index = 0
            End If

            ' first set the title bar fo the form 
            Me.Text = "Simply Track ( " & dbFile & " )"

            'first populate the combo box in the menu bar
            populate_portcombo(curr_port_index)
            'now set the current port name by looking up the index in the database
            curr_port_name = get_port_name_fromindex(curr_port_index)

        End If

        'set the label in tsrip to reflect this
        ToolStripLabel2.Text = curr_port_name


        impstep1Nav.NavigatorMode = CType(16, ComponentFactory.Krypton.Navigator.NavigatorMode)
        KryptonNavigator1.SelectedIndex = 0

        ' Creates an app-data subfolder and records its path under "appdata". If creating the
        ' folder or writing the key throws, the catch writes the My Documents path instead, so the
        ' key holds some folder either way.
        Try
            Dim myappdata As String
            myappdata = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\welmetor"
            ' CreateDirectory does nothing when the folder already exists, so this step is
            ' harmless on every later start.
            IO.Directory.CreateDirectory(myappdata)
            mystreg.reg_create_datakey("appdata")
            mystreg.reg_set_datakey("appdata", myappdata)

        Catch e1 As Exception

            mystreg.reg_create_datakey("appdata")
            mystreg.reg_set_datakey("appdata", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
        End Try

        Leftnav.SelectedIndex = 0

        Iam_loaded = True

        ' If the "overview" key cannot be read or converted to a date, date_last_run becomes the
        ' current time, so start_diff works out to about zero instead of throwing.
        Try
            date_last_run = mystreg.reg_get_datakey("overview")
        Catch e1 As Exception
            date_last_run = Date.Now

        End Try

        start_diff = Date.Now - date_last_run

        ' The -3 window is shown before the overview text is loaded into OverviewRichTextBox.
        show_current_windiw(-3)

        OverviewRichTextBox.Rtf = Getrtffile("ST2008_1.overview1.rtf")
        'vanam begin
        If My.Settings.anduku = 0 Then
            ' First-run setup is keyed on the anduku setting. It is set to 1 only when
            ' setup_registy returns True, so a failed setup is tried again on the next start.
            If mystreg.setup_registy Then
                My.Settings.anduku = 1
                My.Settings.Save()
                ' The default keys are written only when creating "talam" succeeds. is_password
                ' starts at 0, so no password prompt happens until something changes that key.
                If mystreg.reg_create_datakey("talam") Then
                    mystreg.reg_set_datakey("talam", "200")
                    mystreg.reg_create_datakey("License")
                    mystreg.reg_create_datakey("Name")
                    mystreg.reg_create_datakey("is_password")
                    mystreg.reg_set_datakey("License", "BAD")
                    mystreg.reg_set_datakey("Name", "BAD")
                    mystreg.reg_set_datakey("is_password", 0)

                End If

            End If
        End If
        ' begin for password protection
        Dim spassword As String
        ' The flag is compared as the text "1", so validate_pwd runs only for that exact value; 0
        ' or an unreadable value skips the prompt.
        spassword = mystreg.reg_get_datakey("is_password")
        If spassword = "1" Then
            validate_pwd()
        End If
        'vanam end
        Try
            ' If GetData returns False, the status block is skipped entirely and dedupport still
            ' runs. The statuses Trial, Expired and TrialExpired each call SetData with Registered
            ' and 14. Registered keeps the "Trial Version" label and changes nothing.
            Dim myst As OneWayX.OneWay = New OneWayClass()
            If myst.GetData("myst7874") Then
                Select Case myst.AppStatus
                    Case TxAppStatus.Trial
                        myst.SetData("myst7874", TxAppStatus.Registered, 14)   ' sets the number of days left it 
                        ToolStripLabel3.Text = "Trial Version"
                    Case TxAppStatus.Registered
                        ToolStripLabel3.Text = "Trial Version"
                    Case TxAppStatus.Expired
                        MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                        myst.SetData("myst7874", TxAppStatus.Registered, 14)   ' sets the number of days left it 
                    Case TxAppStatus.TrialExpired
                        MessageBox.Show("Your Trial has expired, please contact support@welmetor.com ")
                        myst.SetData("myst7874", TxAppStatus.Registered, 14)   ' sets the number of days left it
                    Case TxAppStatus.Purchased
                        ToolStripLabel3.Text = "Registered version"
                        Dim stubSpan As TimeSpan
                        Dim stubDate As Date = "01/01/2000"
                        stubSpan = DateTime.Now - stubDate

                        ' A purchased status still counts as expired when 14 or fewer days remain.
                        ' For example, AppDaysLeft of 10 shows the message, restores the trial
                        ' label and calls SetData with Registered and 14, while 15 keeps
                        ' "Registered version".
                        If myst.AppDaysLeft <= 14 Then
                            ToolStripLabel3.Text = "Trial Version"
                            MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                            myst.SetData("myst7874", TxAppStatus.Registered, 14)
                        End If
                    Case TxAppStatus.Authorized

                        ToolStripLabel3.Text = "Registered version"
                        ' The date string is converted implicitly to a Date for the comparison. On
                        ' or after that day the message appears and the form is asked to close.
                        If Today >= "05/01/2010" Then
                            MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                            Me.Close()
                        End If

                End Select
            End If

            ' no matter what run the dedupe now
            dedupport(dbFile)

        Catch gx As Exception
            ' Any exception from the license check or from dedupport lands here. A new OneWay
            ' object writes Registered with 14, a notice is shown, and loading finishes without
            ' further checks.
            Dim myst As OneWayX.OneWay = New OneWayClass()
            myst.SetData("myst7874", TxAppStatus.Registered, 14)
            MessageBox.Show("Error in checking license , Proceeding ")
        End Try

    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns an Object holding True or False. It returns True
    ''' before a fixed date and False on or after it, comparing with an implicitly converted date
    ''' string.
    ''' </summary>
    Public Function check_date_torun()

        If Today >= "12/01/2008" Then
            Return False

        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Moves to report view state 5. The wait cursor stays on for the whole call to
    ''' show_current_windiw, since that call runs synchronously on the UI thread.
    ''' </summary>
    Private Sub btnreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnreport.Click
        curr_state = 5
        Me.Cursor = Cursors.WaitCursor
        show_current_windiw(curr_state)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moves the selected portfolio from Leftlist to rightlist, adding it before removing it so
    ''' SelectedItem is still valid when added. It then selects the first remaining item so repeated
    ''' clicks keep moving items. Example: Leftlist A,B,C with B selected ends as A,C with A
    ''' selected, and rightlist gains B. Nothing happens when no item is selected (index -1).
    ''' </summary>
    Private Sub KryptonButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton11.Click
        If Leftlist.SelectedIndex <> -1 Then
            rightlist.Items.Add(Leftlist.SelectedItem)
            Leftlist.Items.Remove(Leftlist.SelectedItem)

            If Leftlist.Items.Count > 0 Then
                Leftlist.SelectedItem = Leftlist.Items.Item(0)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirror of KryptonButton11_Click: moves the selected item from rightlist back to Leftlist and
    ''' reselects the first item left in rightlist.
    ''' </summary>
    Private Sub KryptonButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton12.Click
        If rightlist.SelectedIndex <> -1 Then
            Leftlist.Items.Add(rightlist.SelectedItem)
            rightlist.Items.Remove(rightlist.SelectedItem)

            If rightlist.Items.Count > 0 Then
                rightlist.SelectedItem = rightlist.Items.Item(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows only the input controls that fit the clicked report. Every option control is hidden
    ''' first and KryptonLabel42 shows the node text, then each Case turns its own controls back on.
    ''' Because the reset happens before the portfolio check, an early exit still leaves a clean
    ''' panel.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick

        Dim choosennode As TreeNode
        choosennode = e.Node
        reportsgroup.ValuesPrimary.Heading = choosennode.Text

        'hide the ones that needs show
        taxTextBox.Visible = False
        KryptonLabel40.Visible = False
        KryptonLabel42.Visible = True

        KryptonLabel41.Visible = False
        KryptonTextBox20.Visible = False
        KryptonButton15.Visible = False

        'mtm buttons
        DateTimePicker6.Visible = False
        DateTimePicker7.Visible = False
        KryptonLabel80.Visible = False
        KryptonLabel81.Visible = False

        schdnamelbl.Visible = False 'schd1 options name and ssn
        schdNametxt.Visible = False
        schdssnlbl.Visible = False
        schdssntxt.Visible = False

        KryptonLabel90.Visible = False
        stkonlyCheckBox.Visible = False
        optonlyCheckBox.Visible = False
        KryptonCheckBox7.Visible = False

        combo8949.Visible = False
        KryptonLabel100.Visible = False



        KryptonLabel42.Text = choosennode.Text

        ' If no portfoio is picked up in the right list box then display message and stop
        If rightlist.Items.Count = 0 Then
            ' The check runs before any license gate or option setup. Portfolios must first be
            ' moved into rightlist with KryptonButton11, because get_port_selected reads only that
            ' list.
            fill_error("you must select atleast one portfolio in right box")
            Exit Sub
        End If


        ' Each OneWay object is created only inside its own Case and used for that one status
        ' check.
        Dim mg_schd1st_only As OneWayX.OneWay
        Dim st_8949st_only As OneWayX.OneWay
        Dim st_8949lt_only As OneWayX.OneWay
        Dim st_8949st_withwashflag As OneWayX.OneWay
        Dim mg_schd1lt_only As OneWayX.OneWay
        Dim st_8949lt_withwashflag As OneWayX.OneWay

        ' Trim lets node text with leading or trailing spaces still match a Case. Text that
        ' matches nothing falls to Case Else and leaves only KryptonLabel42 showing.
        Select Case Trim(choosennode.Text)
            ' The Form 8949 reports share one layout: a tax field, name and SSN inputs, stock-only
            ' and option-only boxes, and combo8949 with its label.
            Case "Short Term Form 8949"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True

            Case "Long Term Form 8949"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True


            Case "Short Term Form 8949 with wash"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True

            Case "Long Term Form 8949 with wash"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True

            ' The schedule D-1 layout matches the 8949 one except that combo8949 and
            ' KryptonLabel100 stay hidden.
            Case "Short term schedule D-1"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True

            ' Only the tax field and its label are needed here.
            Case "1099 Consolidation Report"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
            ' The date-range reports show two pickers and their labels and no tax field.
            Case "Gains and losses by date range with wash"
                'mtm buttons
                DateTimePicker6.Visible = True
                DateTimePicker7.Visible = True
                KryptonLabel80.Visible = True
                KryptonLabel81.Visible = True
            Case "Gains and losses by date range with nowash"
                'mtm buttons
                DateTimePicker6.Visible = True
                DateTimePicker7.Visible = True
                KryptonLabel80.Visible = True
                KryptonLabel81.Visible = True
            ' Gated report: when GetData succeeds and the status is neither Purchased nor
            ' Authorized, a message is shown and Exit Sub leaves every option hidden. When GetData
            ' returns False, no gate applies and the options are shown. For Authorized on or after
            ' the fixed date, Me.Close is called but the method keeps running and still sets the
            ' controls below.
            Case "Short term schedule D-1 with wash"
                mg_schd1st_only = New OneWayClass()
                If mg_schd1st_only.GetData("myst7874") Then
                    Select Case mg_schd1st_only.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
            Case "Long term schedule D-1"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
            Case "Long term schedule D-1 with wash"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                schdnamelbl.Visible = True
                schdNametxt.Visible = True
                schdssnlbl.Visible = True
                schdssntxt.Visible = True
                stkonlyCheckBox.Visible = True
                optonlyCheckBox.Visible = True
            ' The TXF layout adds an output-path label, text box and button, and prefills the path
            ' with a default file name in myDocumentsFolder. It shows no name, SSN or stock-only
            ' controls. The same license gate as the D-1 wash report runs first.
            Case "Generate short term TXF file"
                st_8949st_only = New OneWayClass()
                If st_8949st_only.GetData("myst7874") Then
                    Select Case st_8949st_only.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                KryptonLabel41.Visible = True
                KryptonTextBox20.Visible = True
                KryptonButton15.Visible = True
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True
                KryptonTextBox20.Text = myDocumentsFolder & "\" & "Short_term_trades.txf"
            Case "Generate long term TXF file"
                st_8949lt_only = New OneWayClass()
                If st_8949lt_only.GetData("myst7874") Then
                    Select Case st_8949lt_only.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                KryptonLabel41.Visible = True
                KryptonTextBox20.Visible = True
                KryptonButton15.Visible = True
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True
                KryptonTextBox20.Text = myDocumentsFolder & "\" & "Long_term_trades.txf"
            Case "Generate short term TXF file with wash"
                st_8949st_withwashflag = New OneWayClass()
                If st_8949st_withwashflag.GetData("myst7874") Then
                    Select Case st_8949st_withwashflag.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                KryptonLabel41.Visible = True
                KryptonTextBox20.Visible = True
                KryptonButton15.Visible = True
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True
                KryptonTextBox20.Text = myDocumentsFolder & "\" & "Short_term_trades.txf"
            ' TaxAct export uses the same gate and the same output-path controls, prefilled with a
            ' CSV name, with no checkboxes and no combo8949.
            Case "TaxAct CSV Format"
                mg_schd1lt_only = New OneWayClass()
                If mg_schd1lt_only.GetData("myst7874") Then
                    Select Case mg_schd1lt_only.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                KryptonLabel41.Visible = True
                KryptonTextBox20.Visible = True
                KryptonButton15.Visible = True
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                KryptonTextBox20.Text = myDocumentsFolder & "\" & "TaxAct_trades.csv"
            ' Long-term TXF with wash prefills the same long-term file name as the plain long-term
            ' TXF case, so both write to Long_term_trades.txf unless the user edits the path.
            Case "Generate long term TXF file with wash"
                st_8949lt_withwashflag = New OneWayClass()
                If st_8949lt_withwashflag.GetData("myst7874") Then
                    Select Case st_8949lt_withwashflag.AppStatus
                        Case TxAppStatus.Purchased
                        Case TxAppStatus.Authorized
                            If Today >= "05/01/2009" Then
                                MessageBox.Show("Sorry, Your Registration Expired , Please contact support@welmetor.com, Program reset to Trial version")
                                Me.Close()
                            End If
                        Case Else
                            MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                            Exit Sub
                    End Select
                End If
                KryptonLabel41.Visible = True
                KryptonTextBox20.Visible = True
                KryptonButton15.Visible = True
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False
                optonlyCheckBox.Visible = True
                combo8949.Visible = True
                KryptonLabel100.Visible = True

                KryptonTextBox20.Text = myDocumentsFolder & "\" & "Long_term_trades.txf"

            ' The Form 4797 and marked-to-market reports need only the tax field.
            Case "Form 4797 Gains and Losses"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False

            Case "Form 4797 Gains and Losses - Long Term"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False

            Case "Securities Marked-to-Market report"
                taxTextBox.Visible = True
                KryptonLabel40.Visible = True
                KryptonLabel42.Visible = False

            ' The unrealized summary and detail reports take no extra inputs, so KryptonLabel42
            ' stays visible with the report name.
            Case "Unrealized Summary"
            Case "Unrealized Detailed"

            ' The as-of report reuses DateTimePicker6, the same picker the date-range reports use
            ' as one end, together with KryptonLabel90 and KryptonCheckBox7.
            Case "Unrealized Asof Date"
                KryptonLabel90.Visible = True

                DateTimePicker6.Visible = True

                KryptonCheckBox7.Visible = True

            Case Else

        End Select

    End Sub


    ''' <summary>
    ''' Returns portfolio indexes in rightlist order by looking up each displayed name with
    ''' get_port_index_fromname. An empty rightlist gives an empty list, which the tree-node handler
    ''' prevents by refusing to go on without a selection.
    ''' </summary>
    Public Function get_port_selected() As List(Of Integer)
        Dim i As Integer
        Dim port_selected_integer_list As New List(Of Integer)
        ' code to traverse a listbox using list
        For i = 0 To rightlist.Items.Count - 1
            port_selected_integer_list.Add(get_port_index_fromname(rightlist.Items.Item(i)))
        Next
        Return port_selected_integer_list

    End Function


End Class
