' Turns one button click into one report window or one export file, chosen by the trimmed text of
' the selected TreeView node. Each branch follows the same path: it reads portfolio ids through
' get_port_selected and asks a single streports instance for a raw DataTable. Wash tables are then
' sometimes narrowed by a DataView filter and column list, and the table goes through
' make_report_table and, for short-term tax output, fix_short_sales. The result is loaded into a
' new Reports window or handed to a TXF writer. Several wash and export branches first check a
' OneWayX registration status and may stop or close the form. One Catch reports every exception
' through fill_error.
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Each click builds a fresh Reports or TXF object for the chosen entry. Form values are read
    ''' at click time: taxTextBox, DateTimePicker6 and DateTimePicker7, the check boxes, combo8949,
    ''' the schedule name and ID boxes and KryptonTextBox20.
    ''' </summary>
    Private Sub KryptonButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton13.Click

        ' Each branch fills this anew from get_port_selected and treats a Nothing result as no
        ' portfolio selected.
        Dim selected_ports As List(Of Integer)
        Dim generator As streports
        ' One generator serves whichever branch runs. It is created before the Try, so an
        ' exception from its constructor is not reported by the Catch below.
        generator = New streports

        ' The Finally restores the cursor on every way out of the Try, an Exit Sub included.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor()

        Try
            ' Locals for every branch are declared here, and each branch assigns only the ones it
            ' uses. They start empty on every call, so a shared name such as l, am or gLcommon
            ' carries nothing over from an earlier click.
            Dim thisnode As TreeNode
            Dim report_data As DataTable
            Dim l As DataTable
            Dim m As Reports
            Dim n As DataTable
            Dim o As Reports
            Dim p2 As Reports
            Dim w1 As Reports
            Dim mth_match_table As DataTable
            Dim mth_sum_table As DataTable
            Dim q As Reports
            Dim r As Reports
            Dim s As Reports
            Dim t As Reports
            Dim u As Reports
            Dim v As DataTable
            Dim v3 As Reports
            Dim v5 As DataTable

            Dim frto As String
            Dim frto1 As String

            Dim al As DataTable
            Dim l1 As DataTable
            Dim am As Reports


            Dim gLcommon As OneWayX.OneWay
            Dim h2 As Reports
            Dim l_str1() As String
            Dim l2 As DataTable
            Dim v4 As DataTable
            Dim h3 As Reports
            Dim gLcommon1 As OneWayX.OneWay
            Dim l_str2() As String
            Dim l3 As DataTable
            Dim v6 As DataTable
            Dim h5 As Reports

            Dim l_str3() As String
            Dim l5 As DataTable
            Dim v7 As DataTable
            Dim h11 As Reports
            Dim txf1 As TXF
            Dim ga1 As DataTable
            Dim txf2 As TXF
            Dim gLcommon2 As OneWayX.OneWay
            Dim txf3 As TXF
            Dim gLcommon3 As OneWayX.OneWay
            Dim txf4 As TXF
            Dim v8 As DataTable
            Dim i3 As Reports
            Dim v9 As DataTable
            Dim i4 As Reports
            Dim v10 As DataTable
            Dim i5 As Reports
            Dim v11 As DataTable
            Dim i6 As Reports
            Dim v12 As DataTable
            Dim i7 As Reports
            Dim v13 As DataTable
            Dim i8 As Reports
            Dim v14 As DataTable

            thisnode = TreeView1.SelectedNode
            ' The right-hand list must hold at least one item before any branch runs. This is
            ' checked once here, and again inside most branches through the Nothing test on
            ' selected_ports.
            If rightlist.Items.Count = 0 Then
                fill_error("you must select at least one portfolio in right box")
                Exit Sub
            End If
            ' The node text is stripped of surrounding spaces and compared with each Case label,
            ' and text matching no label runs nothing. With no node selected, SelectedNode is
            ' Nothing, reading .Text throws NullReferenceException, and the Catch reports it.
            Select Case Trim(TreeView1.SelectedNode.Text)
                Case "Realized gains and losses"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' Both flags are passed as False here, so the stock-only and option-only
                        ' check boxes do not affect this report. The tax-form branches forward
                        ' those check boxes instead.
                        report_data = generator.gen_gl_nowash(selected_ports, False, False)
                        ' make_report_table receives the raw table and a name string. The name
                        ' depends on the branch: "Matched" for non-wash data, "Wash_matched" for
                        ' unfiltered wash data, and "mth_matched" or "mth_summary" for the monthly
                        ' pair.
                        l = make_report_table(report_data, "Matched")
                        m = New Reports

                        ' The year and both date strings are fixed literals, not form values. Only
                        ' the branches further down that read taxTextBox take the year from the
                        ' form. The second argument differs per branch; for example, Short Term
                        ' Form 8949 and Short term schedule D-1 build the same table and differ in
                        ' passing 50 or 2 here.
                        m.Loadreport(l, 1, 2007, 0, "01/01/2008", "12/01/2008", "", "", "")
                        m.Show()
                    Else
                        Call fill_error("you must select at least one portfolio in right box")
                    End If

                Case "Realized gains and losses by symbol"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' gen_gl_nowash_bysym takes only the portfolio list, with no stock or
                        ' option flags.
                        report_data = generator.gen_gl_nowash_bysym(selected_ports)
                        n = make_report_table(report_data, "Matched")
                        o = New Reports

                        o.Loadreport(n, 16, 2007, 0, "01/01/2008", "12/01/2008", "", "", "")
                        o.Show()
                    Else
                        Call fill_error("you must select at least one portfolio in right box")
                    End If

                Case "Gains and losses by month no wash"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' The monthly matched rows are fetched first and converted into
                        ' mth_match_table before the next call reuses report_data.
                        report_data = generator.gen_gl_monthly(selected_ports)
                        mth_match_table = make_report_table(report_data, "mth_matched")
                        ' report_data is overwritten here, which is why the matched table had to
                        ' be built on the line before. Swapping the two steps would turn the
                        ' summary rows into both tables.
                        report_data = generator.gen_sum_monthly(selected_ports)
                        mth_sum_table = make_report_table(report_data, "mth_summary")
                        p2 = New Reports
                        ' Loadreport1 takes the two monthly tables and a number. It does not take
                        ' the year, flag, date strings and name fields that Loadreport receives.
                        p2.Loadreport1(mth_match_table, mth_sum_table, 3)
                        p2.Show()
                    Else
                        Call fill_error("you must select at least one portfolio in right box")
                    End If

                Case "Gains and losses by month"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        ' gen_gl_wash can return Nothing, so every wash branch tests the result
                        ' before make_report_table or a TXF writer sees it.
                        If report_data Is Nothing Then
                            Call fill_error("Error in Monthly gains report generation")
                        Else
                            l = make_report_table(report_data, "Wash_matched")
                            q = New Reports
                            q.Loadreport(l, 5, 2007, 0, "01/01/2008", "12/01/2008", "", "", "")
                            q.Show()
                        End If
                    End If

                Case "Realized gains and losses with wash"
                    gLcommon = New OneWayX.OneWayClass
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            l = make_report_table(report_data, "Wash_matched")
                            r = New Reports
                            r.Loadreport(l, 4, 2007, 0, "01/01/2008", "12/01/2008", "", "", "")
                            r.Show()
                        End If
                    End If


                Case "Gains and losses by date range with wash"
                    gLcommon = New OneWayX.OneWayClass
                    ' GetData is asked about a fixed key string, and only a True result leads to
                    ' the AppStatus test. Registered has an empty Case body and simply continues
                    ' past the Select. Trial continues only before a fixed cutoff date. Any other
                    ' status shows a message and leaves without closing the form.
                    If gLcommon.GetData("myst7874") = True Then
                        Select Case gLcommon.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                ' CDate reads the literal using the current culture's date order.
                                ' Date.Today has no time part, so the test turns true from the
                                ' very start of the cutoff day.
                                If Date.Today >= CDate("05/01/2012") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    ' Exit Sub follows Close so no report work runs on a form that
                                    ' is closing. The Finally still resets that form's cursor.
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' DateTimePicker6 gives the start of the range and DateTimePicker7 the
                        ' end. Both are passed as full DateTime values, including whatever time of
                        ' day they hold.
                        report_data = generator.gen_gl_wash_bydate(selected_ports, DateTimePicker6.Value, DateTimePicker7.Value)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            l = make_report_table(report_data, "Wash_matched")
                            s = New Reports
                            ' The display strings are built with no zero padding. A value in month
                            ' 3, day 5 gives "3/5/" followed by the four-digit year, while the
                            ' as-of branch formats with "MM/dd/yyyy" and gives "03/05/".
                            frto = DateTimePicker6.Value.Month & "/" & DateTimePicker6.Value.Day & "/" & DateTimePicker6.Value.Year
                            frto1 = DateTimePicker7.Value.Month & "/" & DateTimePicker7.Value.Day & "/" & DateTimePicker7.Value.Year
                            s.Loadreport(l, 8, 2007, 0, frto, frto1, "", "", "")
                            s.Show()

                        End If
                    End If

                Case "Gains and losses by date range with nowash"
                    selected_ports = get_port_selected()

                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_bydate(selected_ports, DateTimePicker6.Value, DateTimePicker7.Value)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                            ' This branch leaves by Exit Sub instead of an Else block. Nothing
                            ' follows the Select except the Finally, so the effect matches the
                            ' other wash branches.
                            Exit Sub
                        End If
                        l = make_report_table(report_data, "Matched")
                        t = New Reports
                        frto = DateTimePicker6.Value.Month & "/" & DateTimePicker6.Value.Day & "/" & DateTimePicker6.Value.Year
                        frto1 = DateTimePicker7.Value.Month & "/" & DateTimePicker7.Value.Day & "/" & DateTimePicker7.Value.Year
                        t.Loadreport(l, 18, 2007, 0, frto, frto1, "", "", "")
                        t.Show()
                    Else
                        Call fill_error("you must select at least one portfolio in right box")
                    End If

                Case "Gains and losses by week"
                    MessageBox.Show("Do the Report for " & TreeView1.SelectedNode.Text)
                Case "Gains and losses by quarter"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_monthly(selected_ports)
                        Dim mth_match_table1 As DataTable = make_report_table(report_data, "mth_matched")
                        report_data = generator.gen_sum_monthly(selected_ports)
                        Dim mth_sum_table1 As DataTable = make_report_table(report_data, "mth_summary")
                        w1 = New Reports
                        w1.Loadreport1(mth_match_table1, mth_sum_table1, 3)
                        w1.Show()
                    Else
                        Call fill_error("you must select at least one portfolio in right box")
                    End If
                Case "Short Term Form 8949"
                    ' CDbl throws InvalidCastException on non-numeric text, and the Catch reports
                    ' it. A year above st_tax_year stops the branch: with st_tax_year at 2011, an
                    ' entry of 2012 is refused while 2011 and 2010 pass. The same text goes both
                    ' to a message box and to fill_error.
                    If CDbl(taxTextBox.Text) > st_tax_year Then
                        MessageBox.Show("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        fill_error("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        Exit Sub
                    End If
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' The stock-only and option-only check boxes reach the generator here. The
                        ' TXF branches below pass False for both flags instead.
                        report_data = generator.gen_gl_nowash_short(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        l1 = make_report_table(report_data, "Matched")
                        ' A failure inside fix_short_sales is passed on to the outer Catch, and
                        ' no report is built from l1.
                        fix_short_sales(l1, CDbl(taxTextBox.Text))
                        am = New Reports
                        ' CInt converts the tax year after the CDbl check above has passed. The
                        ' schedule name and ID boxes are passed in every tax-form branch, but
                        ' combo8949.Text only in the Form 8949 branches; the schedule D-1 branches
                        ' pass "" in its place.
                        am.Loadreport(l1, 50, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, combo8949.Text)
                        am.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If


                Case "Short term schedule D-1"
                    If CDbl(taxTextBox.Text) > st_tax_year Then
                        MessageBox.Show("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        fill_error("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        Exit Sub
                    End If
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_short(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        l1 = make_report_table(report_data, "Matched")
                        ' The short-sale adjustment runs on the converted table before Loadreport,
                        ' so whatever it changes in l1 is what the report shows.
                        fix_short_sales(l1, CDbl(taxTextBox.Text))
                        am = New Reports
                        ' Same data source and adjustment as the Form 8949 branch above, with a
                        ' different second argument and an empty last argument.
                        am.Loadreport(l1, 2, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, "")
                        am.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If
                Case "Short term schedule D-1 with wash"
                    gLcommon = New OneWayX.OneWayClass
                    ' This is the same registration gate as in the date-range wash branch, with
                    ' its own cutoff literal.
                    If gLcommon.GetData("myst7874") = True Then
                        Select Case gLcommon.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2009") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    ' The tax year is tested after the registration gate, so a user who fails
                    ' registration sees that message before any tax-year error.
                    If CDbl(taxTextBox.Text) > st_tax_year Then
                        MessageBox.Show("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        fill_error("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        Exit Sub
                    End If
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            ' This filter keeps short-term rows and drops every row marked
                            ' Wash_shifted = 1. A 'Closed Long' row with days_held 365 passes and
                            ' one with 366 is dropped. Closed Short and Open Short rows pass
                            ' whatever their holding period.
                            Dim dv As DataView = New DataView(report_data, "( ((Action = 'Closed Long' and days_held <= 365) or Action = 'Closed Short' or Action = 'Open Short' ) and Wash_shifted <> 1 )  ", "", DataViewRowState.CurrentRows)
                            ' In VB the number in New String(13) is the upper bound, so the array
                            ' holds 14 names. Each name must exist as a column in report_data, or
                            ' ToTable throws and the Catch reports it.
                            l_str2 = New String(13) {"Symbol", "Shares", "Date_Aquired", "Date_Sold", "Sale_Proceeds", "Wash_Cost_Basis", "Gain_or_Loss", "Port_name", "days_held", "LT_Gain_or_Loss", "Wash_year", "Action", "is_expired", "Wash_sym"}
                            ' ToTable with distinct set to False keeps duplicate rows. It copies
                            ' only the listed columns into a new table named "schd_wash", in the
                            ' order listed.
                            v6 = dv.ToTable("schd_wash", False, l_str2)
                            l3 = make_report_table(v6, "Matched")
                            ' The short-sale adjustment runs after make_report_table and before
                            ' Loadreport, the same order as in the non-wash short branches.
                            fix_short_sales(l3, CDbl(taxTextBox.Text))
                            h5 = New Reports
                            ' The fourth argument is 1 here, while the non-wash schedule D-1
                            ' branch passes 0 with the same second argument.
                            h5.Loadreport(l3, 2, CInt(taxTextBox.Text), 1, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, "")
                            h5.Show()
                        End If
                    End If

                Case "Short Term Form 8949 with wash"
                    gLcommon = New OneWayX.OneWayClass
                    If gLcommon.GetData("myst7874") = True Then
                        Select Case gLcommon.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2012") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    If CDbl(taxTextBox.Text) > st_tax_year Then
                        MessageBox.Show("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        fill_error("Error in Tax Year,Product only works with " & st_tax_year & " Tax year and all previous Tax years. Contact support@vendor.example for new product.")
                        Exit Sub
                    End If
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            Dim dv As DataView = New DataView(report_data, "( ((Action = 'Closed Long' and days_held <= 365) or Action = 'Closed Short' or Action = 'Open Short' ) and Wash_shifted <> 1 )  ", "", DataViewRowState.CurrentRows)
                            ' This array has 17 names: the 14 used for schedule D-1 plus
                            ' Is_Option, Wash_shifted and Wash_adj_amount.
                            l_str3 = New String(16) {"Symbol", "Shares", "Date_Aquired", "Date_Sold", "Sale_Proceeds", "Wash_Cost_Basis", "Gain_or_Loss", "Port_name", "days_held", "LT_Gain_or_Loss", "Wash_year", "Action", "is_expired", "Wash_sym", "Is_Option", "Wash_shifted", "Wash_adj_amount"}
                            v7 = dv.ToTable("schd_wash", False, l_str3)
                            l5 = make_report_table(v7, "Matched")
                            fix_short_sales(l5, CDbl(taxTextBox.Text))
                            h11 = New Reports
                            h11.Loadreport(l5, 50, CInt(taxTextBox.Text), 1, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, combo8949.Text)
                            h11.Show()
                        End If
                    End If

                Case "Long term schedule D-1"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' The long-term branches call no fix_short_sales. The table goes straight
                        ' from make_report_table to Loadreport.
                        report_data = generator.gen_gl_nowash_long(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        al = make_report_table(report_data, "Matched")
                        am = New Reports
                        am.Loadreport(al, 6, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, "")
                        am.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Long Term Form 8949"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_long(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        ga1 = make_report_table(report_data, "Matched")
                        h3 = New Reports
                        h3.Loadreport(ga1, 51, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, combo8949.Text)
                        h3.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Long Term Form 8949 with wash"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            Dim datatab3 As DataTable
                            ' LIKE 'Closed Long%' matches any Action that begins with that text.
                            ' For such a row, days_held 366 passes and 365 does not. Rows with
                            ' Wash_shifted = 1 pass whatever their action or holding period; those
                            ' are the rows the short-term filter drops, so a wash-shifted row
                            ' lands on the long side.
                            Dim dv As DataView = New DataView(report_data, " (Action  LIKE 'Closed Long%' and days_held > 365) or ( Wash_shifted = 1 )", "", DataViewRowState.CurrentRows)
                            l_str3 = New String(16) {"Symbol", "Shares", "Date_Aquired", "Date_Sold", "Sale_Proceeds", "Wash_Cost_Basis", "Gain_or_Loss", "Port_name", "days_held", "LT_Gain_or_Loss", "Wash_year", "Action", "is_expired", "Wash_sym", "Is_Option", "Wash_shifted", "Wash_adj_amount"}
                            datatab3 = dv.ToTable("schd_wash", False, l_str3)
                            Dim datatab4 As DataTable = make_report_table(datatab3, "Matched")
                            Dim v15 As Reports = New Reports
                            v15.Loadreport(datatab4, 51, CInt(taxTextBox.Text), 1, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, combo8949.Text)
                            v15.Show()

                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Long term schedule D-1 with wash"
                    gLcommon1 = New OneWayX.OneWayClass
                    ' This is the same registration gate as the short-term wash branches, using a
                    ' separate OneWayClass instance.
                    If gLcommon1.GetData("myst7874") = True Then
                        Select Case gLcommon1.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2009") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, stkonlyCheckBox.Checked, optonlyCheckBox.Checked)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            Dim dv As DataView = New DataView(report_data, " (Action  LIKE 'Closed Long%' and days_held > 365) or ( Wash_shifted = 1 )", "", DataViewRowState.CurrentRows)
                            ' This array has 15 names ending in Wash_shifted. It leaves out the
                            ' Is_Option and Wash_adj_amount columns that the long Form 8949 wash
                            ' branch copies.
                            l_str1 = New String(14) {"Symbol", "Shares", "Date_Aquired", "Date_Sold", "Sale_Proceeds", "Wash_Cost_Basis", _
                            "Gain_or_Loss", "Port_name", "days_held", "LT_Gain_or_Loss", "Wash_year", "Action", "is_expired", "Wash_sym", "Wash_shifted"}
                            v4 = dv.ToTable("schd_wash", False, l_str1)
                            l2 = make_report_table(v4, "Matched")
                            h2 = New Reports
                            h2.Loadreport(l2, 7, CInt(taxTextBox.Text), 1, "01/01/2008", "12/01/2008", schdNametxt.Text, schdssntxt.Text, "")
                            h2.Show()
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Generate short term TXF file"
                    gLcommon2 = New OneWayX.OneWayClass
                    If gLcommon2.GetData("myst7874") = True Then
                        Select Case gLcommon2.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2009") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' Both flags are False, so the export covers every row regardless of the
                        ' stock-only and option-only check boxes.
                        report_data = generator.gen_gl_nowash_short(selected_ports, False, False)
                        v8 = make_report_table(report_data, "Matched")
                        ' The short-sale adjustment runs before the table is handed to the TXF
                        ' writer, matching the short-term report branches.
                        fix_short_sales(v8, CDbl(taxTextBox.Text))
                        txf1 = New TXF
                        ' All TXF properties are set before the write call reads them. Among the
                        ' two non-wash exports, this value (1 here, 2 in the long branch) is the
                        ' only property set differently; the data source differs as well.
                        txf1.exp_type = 1
                        txf1.tax_year = taxTextBox.Text
                        ' The output path is taken exactly as typed in KryptonTextBox20, with no
                        ' check made here.
                        txf1.outfile = KryptonTextBox20.Text
                        txf1.trades = v8
                        txf1.f8949_box = combo8949.Text
                        ' Only a True result produces a message. On False this branch shows
                        ' nothing, while the wash exports below show an error message.
                        If txf1.write_to_txf_file_nowash() Then
                            MessageBox.Show("Generating TXF file is success, you can import this file into Tax software")
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Generate long term TXF file"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_long(selected_ports, False, False)
                        v9 = make_report_table(report_data, "Matched")
                        txf2 = New TXF
                        txf2.exp_type = 2
                        txf2.tax_year = taxTextBox.Text
                        txf2.outfile = KryptonTextBox20.Text
                        txf2.trades = v9
                        txf2.f8949_box = combo8949.Text
                        If txf2.write_to_txf_file_nowash() Then
                            MessageBox.Show("Generating TXF file is success, you can import this file into Tax software")
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If
                Case "Generate short term TXF file with wash"

                    gLcommon3 = New OneWayX.OneWayClass
                    If gLcommon3.GetData("myst7874") = True Then
                        Select Case gLcommon3.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2009") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        ' The wash exports hand the raw gen_gl_wash table to TXF with no DataView
                        ' filter and no make_report_table. The short and long wash exports receive
                        ' identical inputs and differ only in exp_type, 3 here and 4 below.
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            txf3 = New TXF
                            txf3.exp_type = 3
                            txf3.tax_year = taxTextBox.Text
                            txf3.outfile = KryptonTextBox20.Text
                            txf3.trades = report_data
                            txf3.f8949_box = combo8949.Text
                            If txf3.write_to_txf_file_wash() Then
                                MessageBox.Show("Generating TXF file is success, you can import this file into Tax software")
                            Else
                                MessageBox.Show("Error in generating TXF file ")

                            End If
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If
                Case "TaxAct CSV Format"
                    ' This branch goes through the same registration gate before producing a CSV
                    ' file with the wash data.
                    gLcommon3 = New OneWayX.OneWayClass
                    If gLcommon3.GetData("myst7874") = True Then
                        Select Case gLcommon3.AppStatus
                            Case OneWayX.TxAppStatus.Registered
                            Case OneWayX.TxAppStatus.Trial
                                If Date.Today >= CDate("05/01/2009") Then
                                    MessageBox.Show("Sorry, Your Registration Expired , Please contact support@vendor.example, Program reset to Trial version")
                                    Me.Close()
                                    Exit Sub
                                End If
                            Case Else
                                MessageBox.Show("You cannot run wash sale report under trial version, Please purchase the product ")
                                Exit Sub
                        End Select
                    End If

                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            Dim txf5_1 As TXF
                            txf5_1 = New TXF
                            ' No f8949_box is set for this export, and the file is written by
                            ' write_to_csv_file_wash rather than a TXF writer. The success and
                            ' error messages match the TXF branches.
                            txf5_1.exp_type = 5
                            txf5_1.tax_year = taxTextBox.Text
                            txf5_1.outfile = KryptonTextBox20.Text
                            txf5_1.trades = report_data
                            If txf5_1.write_to_csv_file_wash() Then
                                MessageBox.Show("Generating TXF file is success, you can import this file into Tax software")
                            Else
                                MessageBox.Show("Error in generating TXF file ")

                            End If
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Generate long term TXF file with wash"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            txf4 = New TXF
                            txf4.exp_type = 4
                            txf4.tax_year = taxTextBox.Text
                            txf4.outfile = KryptonTextBox20.Text
                            txf4.trades = report_data
                            txf4.f8949_box = combo8949.Text
                            If txf4.write_to_txf_file_wash() Then
                                MessageBox.Show("Generating TXF file is success, you can import this file into Tax software")
                            Else
                                MessageBox.Show("Error in generating TXF file ")

                            End If
                        End If
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Form 4797 Gains and Losses"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_short(selected_ports, False, False)
                        ' The Form 4797 branches pass empty strings for the name, ID and box
                        ' arguments and take only the year from taxTextBox.
                        v10 = make_report_table(report_data, "Matched")
                        i3 = New Reports
                        i3.Loadreport(v10, 9, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        i3.Show()
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If


                Case "Form 4797 Gains and Losses - Long Term"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.gen_gl_nowash_long(selected_ports, False, False)
                        v11 = make_report_table(report_data, "Matched")
                        i4 = New Reports
                        i4.Loadreport(v11, 10, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        i4.Show()
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Securities Marked-to-Market report"
                    selected_ports = get_port_selected()

                    If Not selected_ports Is Nothing Then
                        ' gen_gl_nowash_mtm481 takes only the portfolio list.
                        report_data = generator.gen_gl_nowash_mtm481(selected_ports)
                        v12 = make_report_table(report_data, "Matched")
                        i5 = New Reports
                        i5.Loadreport(v12, 12, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        i5.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Unrealized Summary"
                    selected_ports = get_port_selected()

                    If Not selected_ports Is Nothing Then
                        ' The second argument is 0 here and 1 in the detailed branch. The third
                        ' argument is False with a fixed date literal, which VB reads month-first
                        ' under any culture. The as-of branch instead passes True with the
                        ' DateTimePicker6 value.
                        report_data = generator.Unrealized_Summary(selected_ports, 0, False, #1/1/2010#)
                        v13 = make_report_table(report_data, "Unrealized")
                        i6 = New Reports
                        i6.Loadreport(v13, 13, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        i6.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Unrealized Detailed"
                    selected_ports = get_port_selected()

                    If Not selected_ports Is Nothing Then
                        report_data = generator.Unrealized_Summary(selected_ports, 1, False, #1/1/2010#)
                        v14 = make_report_table(report_data, "Unrealized")
                        i7 = New Reports
                        i7.Loadreport(v14, 14, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        i7.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If
                Case "Unrealized Asof Date"
                    selected_ports = get_port_selected()
                    If Not selected_ports Is Nothing Then
                        report_data = generator.Unrealized_Summary(selected_ports, 1, True, DateTimePicker6.Value)
                        Dim v15 As DataTable = make_report_table(report_data, "Unrealized")
                        i8 = New Reports
                        ' KryptonCheckBox7 chooses the fourth argument, 1 when checked and 0
                        ' otherwise. In a .NET custom format, "/" is replaced by the current
                        ' culture's date separator, so the string may not contain slashes.
                        If KryptonCheckBox7.Checked = True Then
                            i8.Loadreport(v15, 15, CInt(taxTextBox.Text), 1, DateTimePicker6.Value.ToString("MM/dd/yyyy"), "12/01/2008", "", "", "")
                        Else
                            i8.Loadreport(v15, 15, CInt(taxTextBox.Text), 0, DateTimePicker6.Value.ToString("MM/dd/yyyy"), "12/01/2008", "", "", "")
                        End If
                        i8.Show()
                    Else
                        Call fill_error("you must select atleast one portfolio in right box")

                    End If
                Case "1099 Consolidation Report"
                    selected_ports = get_port_selected()

                    If Not selected_ports Is Nothing Then
                        ' gen_gl_1099 takes only the portfolio list, and the result is loaded with
                        ' the year from taxTextBox and empty name fields.
                        report_data = generator.gen_gl_1099(selected_ports)
                        v5 = make_report_table(report_data, "Matched")
                        v3 = New Reports
                        v3.Loadreport(v5, 11, CInt(taxTextBox.Text), 0, "01/01/2008", "12/01/2008", "", "", "")
                        v3.Show()

                    Else
                        Call fill_error("you must select atleast one portfolio in right box")
                    End If

                Case "Unrealized with wash"
                    selected_ports = get_port_selected
                    If Not selected_ports Is Nothing Then
                        ' The order matters: quotes are refreshed before the wash table is
                        ' generated. update_with_current_price then runs on the raw table before
                        ' make_report_table, so the report is built from the updated rows.
                        generator.update_stock_quotes(selected_ports, 0, False, #1/1/2010#)
                        report_data = generator.gen_gl_wash(selected_ports, False, False)
                        If report_data Is Nothing Then
                            Call fill_error("Error in wash sale report generation")
                        Else
                            update_with_current_price(report_data)
                            v = make_report_table(report_data, "Wash_matched")

                            u = New Reports
                            u.Loadreport(v, 20, 2007, 0, "01/01/2008", "12/01/2008", "", "", "")
                            u.Show()

                        End If
                    End If

            End Select


        Catch ex As Exception

            ' Every exception from any branch ends here with its message appended: non-numeric tax
            ' year text, a missing column in ToTable, no selected node, or a failure inside the
            ' generator or a writer. Show is the last step of each report branch, so no window
            ' opens once a branch has thrown.
            fill_error("Error in producing report " & ex.Message)

        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

End Class
