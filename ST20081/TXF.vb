' Exports the realized trades in the trades DataTable to outfile, either as TXF text records or as
' CSV lines, picking rows by tax_year and, in the TXF writers, by exp_type and the holding period
' in column 20. Callers set exp_type, outfile, trades, tax_year and f8949_box before calling one
' of the four write methods. Each method deletes any existing outfile, writes a header, then walks
' the rows and emits zero, one or two records per row. Every number and date goes through
' lxformat, lxformat1 or lxformat_date. The three wash-aware writers rewrite open short rows
' inside trades as they go, so later calls see the changed table.
Imports System.IO
Public Class TXF

    ''' <summary>
    ''' Chooses the code set (1 or 3 against anything else) and which rows are written. Values 1 and
    ''' 2 make write_to_txf_file_nowash write rows, while 3 and 4 make the two TXF wash writers
    ''' write rows. Any other value gives a header-only TXF file.
    ''' </summary>
    Public Property exp_type() As Integer
    Public Property outfile As String
    Public Property trades As DataTable
    ''' <summary>
    ''' Held as a string but compared with numbers and row values through late-bound conversion, so
    ''' it must hold a numeric year, or those comparisons throw.
    ''' </summary>
    Public Property tax_year As String
    ''' <summary>
    ''' "A" and "B" pick their own codes. Any other value, Nothing included, falls to the third
    ''' code.
    ''' </summary>
    Public Property f8949_box As String


    ''' <summary>
    ''' Writes one TXF record per row whose column 10 equals tax_year, with no wash-sale split. It
    ''' reads a different layout from the wash writers: text in column 0, type in column 11, dates
    ''' in columns 2 and 3, amounts in columns 5 and 4.
    ''' </summary>
    Public Function write_to_txf_file_nowash() As Boolean
        Dim dbox As String, s1 As Integer
        ' A failed delete is ignored. The StreamWriter constructor overwrites an existing file
        ' anyway, and a file that is still locked makes it throw into the Catch.
        If System.IO.File.Exists(outfile) Then
            Try
                Kill(outfile)
            Catch ex As Exception
            End Try
        End If
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(outfile)
            ' tax_year is converted to a number here, so "2003" writes V039 and "2004" or later
            ' writes V041.
            If tax_year < 2004 Then
                dbox = "V039"
                sw.WriteLine(dbox)
            Else
                dbox = "V041"
                sw.WriteLine(dbox)
            End If
            sw.WriteLine("ASimply Track Realized Gains/Losses")
            ' The header date is the day of the run, not anything taken from the trades.
            dbox = "D" & lxformat_date(Today())
            sw.WriteLine(dbox)
            ' The ^ line closes the header record, and each trade record below also ends with its
            ' own ^ line.
            sw.WriteLine("^")
            ' The code is fixed once for the whole file because exp_type and f8949_box do not
            ' change per row. For example, exp_type 2 with box "B" gives 713.
            If exp_type = 1 Or exp_type = 3 Then
                If f8949_box = "A" Then
                    s1 = 321
                ElseIf f8949_box = "B" Then
                    s1 = 711
                Else
                    s1 = 712
                End If
            Else
                If f8949_box = "A" Then
                    s1 = 323
                ElseIf f8949_box = "B" Then
                    s1 = 713
                Else
                    s1 = 714
                End If
            End If
            ' exp_type 3 and 4 belong to the wash writers, so for them this method stops after the
            ' header.
            If exp_type = 1 Or exp_type = 2 Then
                For Each dr As DataRow In trades.Rows
                    If dr(10) <> tax_year Then Continue For
                    ' Writes the record head, with TD, N plus the code, C1 and L1 on separate
                    ' lines because the string embeds NewLine.
                    sw.WriteLine("TD" & ControlChars.NewLine & "N" & s1 & ControlChars.NewLine & "C1" & ControlChars.NewLine & "L1")
                    ' Substring needs at least five characters in column 11, and a shorter value
                    ' throws and ends the export through the Catch. Only "CLOSED SHORT" gets
                    ' [short], and any other value ending in SHORT is tagged [open short].
                    If dr(11).Substring(dr(11).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                        If dr(11).ToString.ToUpper = "CLOSED SHORT" Then
                            dbox = "P" & lxformat1(dr(1)) & " [short] " & dr(0) & ControlChars.NewLine
                        Else
                            dbox = "P" & lxformat1(dr(1)) & " [open short] " & dr(0) & ControlChars.NewLine
                        End If
                    Else
                        dbox = "P" & lxformat1(dr(1)) & " " & dr(0) & ControlChars.NewLine
                    End If
                    ' Column 2 is written as the first date and column 3 as the second.
                    dbox &= "D" & lxformat_date(dr(2)) & ControlChars.NewLine
                    dbox &= "D" & lxformat_date(dr(3))

                    sw.WriteLine(dbox)
                    ' Column 5 is written before column 4, and the trailing ^ ends the record.
                    dbox = "$" & lxformat(dr(5)) & ControlChars.NewLine
                    dbox &= "$" & lxformat(dr(4)) & ControlChars.NewLine & "^"
                    sw.WriteLine(dbox)
                Next
            End If
            sw.Close()
            Return True
        Catch ex As Exception
            ' Closing here flushes what was already written, so a partial file stays on disk while
            ' the method returns False.
            MessageBox.Show("Error in generating TXF file :" & ex.Message)
            If sw IsNot Nothing Then sw.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes TXF records only for exp_type 3 or 4. Each selected row gives a main record, and a
    ''' partial wash sale adds an extra record first for the share of column 2 outside column 21.
    ''' </summary>
    Public Function write_to_txf_file_wash() As Boolean
        Dim dbox As String, s1, lcode As Integer
        Dim ld, ll As DateTime
        Dim cost As Double
        Dim sold, nsold, wash, osold, osp As Double

        Dim writeit As Boolean
        If System.IO.File.Exists(outfile) Then
            Try
                Kill(outfile)
            Catch ex As Exception
            End Try
        End If
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(outfile)
            If tax_year < 2004 Then
                dbox = "V039"
                sw.WriteLine(dbox)
            Else
                dbox = "V041"
                sw.WriteLine(dbox)
            End If
            sw.WriteLine("ASimply Track Realized Gains/Losses")
            dbox = "D" & lxformat_date(Today())
            sw.WriteLine(dbox)
            sw.WriteLine("^")
            ' Set before the loop and again for each row, because the wash branch overwrites s1
            ' for a single row.
            If exp_type = 1 Or exp_type = 3 Then
                If f8949_box = "A" Then
                    s1 = 321
                ElseIf f8949_box = "B" Then
                    s1 = 711
                Else
                    s1 = 712
                End If
            Else
                If f8949_box = "A" Then
                    s1 = 323
                ElseIf f8949_box = "B" Then
                    s1 = 713
                Else
                    s1 = 714
                End If
            End If

            If exp_type = 3 Or exp_type = 4 Then
                For Each dr As DataRow In trades.Rows
                    ' An open short row whose column 5 year is after tax_year while its column 6
                    ' year is not gets rewritten in place in trades. It is relabelled OPEN SHORT
                    ' and assigned to tax_year, column 6 is copied into column 5 and column 4 into
                    ' column 12. After the copy both dates share a year, so a second call does not
                    ' convert the row again.
                    If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                        ld = dr(5)
                        ll = dr(6)
                        If ld.Year > tax_year And ll.Year <= tax_year Then ' open short convert display type to short
                            dr(8) = "OPEN SHORT"
                            dr(13) = tax_year
                            dr(5) = dr(6)
                            dr(12) = dr(4)
                        End If
                    End If
                    ' Column 13 is the year filter, and only rows for tax_year go on.
                    If dr(13) <> tax_year Then Continue For
                    writeit = False
                    ' Defaults for an unsplit row are cost from column 2, sold from column 12 and
                    ' nsold from column 4, with DBNull read as zero.
                    cost = dr(2)
                    If dr(12) IsNot DBNull.Value Then
                        sold = dr(12)
                    Else
                        sold = 0.00
                    End If
                    If dr(4) IsNot DBNull.Value Then
                        nsold = dr(4)
                    Else
                        nsold = 0.00
                    End If
                    ' Recomputed per row because a previous wash row may have left s1 at 682 or
                    ' 718.
                    If exp_type = 1 Or exp_type = 3 Then
                        If f8949_box = "A" Then
                            s1 = 321
                        ElseIf f8949_box = "B" Then
                            s1 = 711
                        Else
                            s1 = 712
                        End If
                    Else
                        If f8949_box = "A" Then
                            s1 = 323
                        ElseIf f8949_box = "B" Then
                            s1 = 713
                        Else
                            s1 = 714
                        End If
                    End If
                    ' A row with Wash_shifted equal to 1 takes the same codes as exp_type 2 or 4,
                    ' whatever exp_type is.
                    If dr("Wash_shifted") = 1 Then
                        If f8949_box = "A" Then
                            s1 = 323
                        ElseIf f8949_box = "B" Then
                            s1 = 713
                        Else
                            s1 = 714
                        End If
                    End If
                    ' And binds tighter than Or, so a row passes in one of two ways. Either
                    ' exp_type is 3, it is not a Wash Sale Adj row, and it is a CLOSED LONG with
                    ' column 20 at most 365 or any SHORT type. Or exp_type is 4, it is not a Wash
                    ' Sale Adj row, and it is a CLOSED LONG with column 20 over 365. Rows matching
                    ' neither write nothing.
                    If (exp_type = 3 And Not (Mid(dr(1), 1, 13) = "Wash Sale Adj")) And ((dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) <= 365) _
                        Or dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT") _
                        Or (exp_type = 4 And Not (Mid(dr(1), 1, 13) = "Wash Sale Adj")) _
                        And (dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) > 365) Then

                        ' Column 10 equal to 1 marks a wash sale. When column 21 equals column 2,
                        ' the whole row takes the wash code (682 for box A or other, 718 for box
                        ' B) and no extra record is written.
                        If dr(10) = 1 Then 'wash sale
                            If dr(21) = dr(2) Then
                                If f8949_box = "A" Then
                                    s1 = 682
                                ElseIf f8949_box = "B" Then
                                    s1 = 718
                                Else
                                    s1 = 682
                                End If
                            Else
                                ' In the partial case the row is split in the ratio of column 21
                                ' to column 2, and lcode keeps the pre-wash code for the extra
                                ' record. Example: column 2 = 100, column 21 = 40, column 12 =
                                ' 5000 and column 4 = 4500 give wash = 60. The main record then
                                ' gets cost 40 with 2000 and 1800, and the extra record gets 60
                                ' with 3000 and 2700.
                                lcode = s1
                                writeit = True
                                wash = dr(2) - dr(21)
                                If f8949_box = "A" Then
                                    s1 = 682
                                ElseIf f8949_box = "B" Then
                                    s1 = 718
                                Else
                                    s1 = 682
                                End If
                                cost = dr(21)
                                sold = dr(21) / dr(2) * dr(12)  'adj the sold value
                                nsold = dr(21) / dr(2) * dr(4)  'adj the sold value
                                osold = wash / dr(2) * dr(12)
                                osp = wash / dr(2) * dr(4)
                            End If
                        End If
                        ' The extra record comes first, under the pre-wash code, with wash as its
                        ' lead figure and osold then osp as its amounts.
                        If writeit Then
                            sw.WriteLine("TD" & ControlChars.NewLine & "N" & lcode & ControlChars.NewLine & "C1" & ControlChars.NewLine & "L1")
                            ' Column 9 equal to 1 replaces the formatted lead figure and column 15
                            ' with the raw column 1 text.
                            If dr(9) = 1 Then
                                If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                    If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                        dbox = "P" & dr(1) & " [short] " & ControlChars.NewLine
                                    Else
                                        dbox = "P" & dr(1) & " [open short] " & ControlChars.NewLine
                                    End If
                                Else
                                    dbox = "P" & dr(1) & ControlChars.NewLine
                                End If
                            Else
                                If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                    If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                        dbox = "P" & lxformat1(wash) & " [short] " & dr(15) & ControlChars.NewLine
                                    Else
                                        dbox = "P" & lxformat1(wash) & " [open short] " & dr(15) & ControlChars.NewLine
                                    End If
                                Else
                                    dbox = "P" & lxformat1(wash) & " " & dr(15) & ControlChars.NewLine
                                End If
                            End If
                            dbox &= "D" & lxformat_date(dr(5)) & ControlChars.NewLine
                            dbox &= "D" & lxformat_date(dr(6))
                            sw.WriteLine(dbox)
                            dbox = "$" & lxformat(osold) & ControlChars.NewLine
                            dbox &= "$" & lxformat(osp) & ControlChars.NewLine & "^"
                            sw.WriteLine(dbox)
                        End If

                        ' The main record carries s1, which is the wash code when column 10 is 1.
                        ' It also carries cost, sold and nsold, which hold only the column 21
                        ' share after a split.
                        If Not (Mid(dr(1), 1, 13) = "Wash Sale Adj") Then
                            sw.WriteLine("TD" & ControlChars.NewLine & "N" & s1 & ControlChars.NewLine & "C1" & ControlChars.NewLine & "L1")
                            If dr(9) = 1 Then
                                If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                    If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                        dbox = "P" & dr(1) & " [short] " & ControlChars.NewLine
                                    Else
                                        dbox = "P" & dr(1) & " [open short] " & ControlChars.NewLine
                                    End If
                                Else
                                    dbox = "P" & dr(1) & ControlChars.NewLine
                                End If
                            Else
                                If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                    If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                        dbox = "P" & lxformat1(cost) & " [short] " & dr(15) & ControlChars.NewLine
                                    Else
                                        dbox = "P" & lxformat1(cost) & " [open short] " & dr(15) & ControlChars.NewLine
                                    End If
                                Else
                                    dbox = "P" & lxformat1(cost) & " " & dr(15) & ControlChars.NewLine
                                End If
                            End If
                            dbox &= "D" & lxformat_date(dr(5)) & ControlChars.NewLine
                            dbox &= "D" & lxformat_date(dr(6))
                            sw.WriteLine(dbox)
                            dbox = "$" & lxformat(sold) & ControlChars.NewLine
                            dbox &= "$" & lxformat(nsold) & ControlChars.NewLine & "^"
                            sw.WriteLine(dbox)
                        End If
                    End If
                Next
            End If
            sw.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show("Error in generating TXF file :" & ex.Message)
            If sw IsNot Nothing Then sw.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes CSV lines for tax_year from every row, ignoring exp_type and f8949_box, with S or L
    ''' as the last field and W marking wash sales. The StreamWriter is opened outside the Try, so
    ''' failing to open outfile propagates to the caller instead of showing a message.
    ''' </summary>
    Public Function write_to_csv_file_wash() As Boolean
        Dim lcode As String
        Dim ld, ll As DateTime
        Dim cost As Double
        Dim sold, nsold, wash, osold, osp As Double
        ' Holds S or L, and is set for every row that passes the selection test before it is used.
        Dim codeln As String = "S"
        Dim washc As String
        Dim csv As String
        Dim writeit As Boolean
        If System.IO.File.Exists(outfile) Then
            Try
                Kill(outfile)
            Catch ex As Exception
            End Try
        End If
        Dim sw As New System.IO.StreamWriter(outfile)
        Try
            ' The version text and today's date are joined with no separator between them.
            csv = "Simply Track,Version " & stcommonf.st_version & lxformat_date(Today())
            sw.WriteLine(csv)

            ' Data lines fill these seven fields in this order.
            csv = "Description,Date Sold,Sales,Date Acquired,Cost,Wash Sale,Transaction Type"
            sw.WriteLine(csv)

            For Each dr As DataRow In trades.Rows
                ' Performs the same in-place open short conversion as write_to_txf_file_wash, with
                ' the same once-only effect on the shared table.
                If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                    ld = dr(5)
                    ll = dr(6)
                    If ld.Year > tax_year And ll.Year <= tax_year Then ' open short convert display type to short
                        dr(8) = "OPEN SHORT"
                        dr(13) = tax_year
                        dr(5) = dr(6)
                        dr(12) = dr(4)
                    End If
                End If
                If dr(13) <> tax_year Then Continue For
                writeit = False
                cost = dr(2)
                If dr(12) IsNot DBNull.Value Then
                    sold = dr(12)
                Else
                    sold = 0.00
                End If
                If dr(4) IsNot DBNull.Value Then
                    nsold = dr(4)
                Else
                    nsold = 0.00
                End If

                ' Reset per row so that a wash mark never carries into the next row.
                washc = ""
                ' And binds tighter than Or. A row is kept when it is not a Wash Sale Adj row and
                ' is either a CLOSED LONG with column 20 at most 365 or any SHORT type. It is also
                ' kept when it is a CLOSED LONG with column 20 over 365, and that last case has no
                ' Wash Sale Adj test.
                If (Not (Mid(dr(1), 1, 13) = "Wash Sale Adj")) And
                    ((dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) <= 365) Or
                     (dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT")) Or
                     (dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) > 365) Then
                    ' Only CLOSED LONG rows over 365 in column 20 become L, and every short row is
                    ' S.
                    If (dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) > 365) Then    'modified 7/2013 to test for >365 days long term for long sales only
                        codeln = "L"
                    Else
                        codeln = "S"
                    End If
                    If dr(10) = 1 Then 'wash sale
                        If dr(21) = dr(2) Then
                            washc = "W"
                        Else
                            ' washc is still empty here, so the split-off line gets a blank Wash
                            ' Sale field and only the main line gets W. With the 100/40 example
                            ' above, the split-off line shows 60 with Sales 2700 and Cost 3000,
                            ' and the main line shows 40 with 1800 and 2000.
                            lcode = washc
                            writeit = True
                            wash = dr(2) - dr(21)
                            washc = "W"
                            cost = dr(21)
                            sold = dr(21) / dr(2) * dr(12)  'adj the sold value
                            nsold = dr(21) / dr(2) * dr(4)  'adj the sold value
                            osold = wash / dr(2) * dr(12)
                            osp = wash / dr(2) * dr(4)
                        End If
                    End If
                    If writeit Then
                        If dr(9) = 1 Then
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    csv = dr(1)
                                Else
                                    csv = dr(1) & " [open short] "
                                End If
                            Else
                                csv = dr(1)
                            End If
                        Else
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    csv = lxformat1(wash) & "(S) " & dr(15)
                                Else
                                    csv = lxformat1(wash) & "(Open Short) " & dr(15)
                                End If
                            Else
                                csv = lxformat1(wash) & "(L) " & dr(15)
                            End If
                        End If
                        ' Column 6 fills Date Sold and column 5 fills Date Acquired, the reverse
                        ' of the TXF D-line order. Column 4 amounts go under Sales and column 12
                        ' amounts under Cost.
                        csv = csv & "," & lxformat_date(dr(6)) & "," & lxformat(osp)
                        csv = csv & "," & lxformat_date(dr(5)) & "," & lxformat(osold) & "," & lcode & "," & codeln
                        sw.WriteLine(csv)
                    End If

                    ' The main line uses cost, nsold and sold, which hold the column 21 share when
                    ' the row was split.
                    If Not (Mid(dr(1), 1, 13) = "Wash Sale Adj") Then
                        If dr(9) = 1 Then
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    csv = dr(1)
                                Else
                                    csv = dr(1) & " [open short] "
                                End If
                            Else
                                csv = dr(1)
                            End If
                        Else
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    csv = lxformat1(cost) & "(S) " & dr(15)
                                Else
                                    csv = lxformat1(cost) & "(open short) " & dr(15)
                                End If
                            Else
                                csv = lxformat1(cost) & "(L) " & dr(15)
                            End If
                        End If
                        csv = csv & "," & lxformat_date(dr(6)) & "," & lxformat(nsold)
                        csv = csv & "," & lxformat_date(dr(5)) & "," & lxformat(sold) & "," & washc & "," & codeln
                        sw.WriteLine(csv)
                    End If
                End If
            Next
            sw.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show("Error in generating TXF file :" & ex.Message)
            ' sw cannot be Nothing here because it was opened before the Try.
            sw.Close()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Uses the same selection, open short conversion and proportional split as
    ''' write_to_txf_file_wash, but its codes ignore f8949_box (321 or 323, and 682 for wash rows).
    ''' Wash_shifted is not read, and column 9 is ignored, so P lines always use the formatted
    ''' figure plus column 15.
    ''' </summary>
    Public Function write_to_txf_file_wash_old() As Boolean
        Dim dbox As String, s1, lcode As Integer
        Dim ld, ll As DateTime
        Dim cost As Double
        Dim sold, nsold, wash, osold, osp As Double

        Dim writeit As Boolean
        If System.IO.File.Exists(outfile) Then
            Try
                Kill(outfile)
            Catch ex As Exception
            End Try
        End If
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(outfile)
            If tax_year < 2004 Then
                dbox = "V039"
                sw.WriteLine(dbox)
            Else
                dbox = "V041"
                sw.WriteLine(dbox)
            End If
            sw.WriteLine("ASimply Track Realized Gains/Losses")
            dbox = "D" & lxformat_date(Today())
            sw.WriteLine(dbox)
            sw.WriteLine("^")
            If exp_type = 1 Or exp_type = 3 Then
                s1 = 321
            Else
                s1 = 323
            End If

            If exp_type = 3 Or exp_type = 4 Then
                For Each dr As DataRow In trades.Rows
                    If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                        ld = dr(5)
                        ll = dr(6)
                        If ld.Year > tax_year And ll.Year <= tax_year Then ' open short convert display type to short
                            dr(8) = "OPEN SHORT"
                            dr(13) = tax_year
                            dr(5) = dr(6)
                            dr(12) = dr(4)
                        End If
                    End If
                    If dr(13) <> tax_year Then Continue For
                    writeit = False
                    cost = dr(2)
                    If dr(12) IsNot DBNull.Value Then
                        sold = dr(12)
                    Else
                        sold = 0.00
                    End If
                    If dr(4) IsNot DBNull.Value Then
                        nsold = dr(4)
                    Else
                        nsold = 0.00
                    End If
                    If exp_type = 1 Or exp_type = 3 Then
                        s1 = 321
                    Else
                        s1 = 323
                    End If

                    If (exp_type = 3 And Not (Mid(dr(1), 1, 13) = "Wash Sale Adj")) And ((dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) <= 365) _
                        Or dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT") _
                        Or (exp_type = 4 And Not (Mid(dr(1), 1, 13) = "Wash Sale Adj")) _
                        And (dr(8).ToString.ToUpper = "CLOSED LONG" And dr(20) > 365) Then

                        ' A full wash sale only changes the code to 682, while a partial one also
                        ' writes the extra record under lcode first.
                        If dr(10) = 1 Then 'wash sale
                            If dr(21) = dr(2) Then
                                s1 = 682
                            Else
                                lcode = s1
                                writeit = True
                                wash = dr(2) - dr(21)
                                s1 = 682
                                cost = dr(21)
                                sold = dr(21) / dr(2) * dr(12)  'adj the sold value
                                nsold = dr(21) / dr(2) * dr(4)  'adj the sold value
                                osold = wash / dr(2) * dr(12)
                                osp = wash / dr(2) * dr(4)
                            End If
                        End If
                        If writeit Then
                            sw.WriteLine("TD" & ControlChars.NewLine & "N" & lcode & ControlChars.NewLine & "C1" & ControlChars.NewLine & "L1")
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    dbox = "P" & lxformat1(wash) & " [short] " & dr(15) & ControlChars.NewLine
                                Else
                                    dbox = "P" & lxformat1(wash) & " [open short] " & dr(15) & ControlChars.NewLine
                                End If
                            Else
                                dbox = "P" & lxformat1(wash) & " " & dr(15) & ControlChars.NewLine
                            End If
                            dbox &= "D" & lxformat_date(dr(5)) & ControlChars.NewLine
                            dbox &= "D" & lxformat_date(dr(6))
                            sw.WriteLine(dbox)
                            dbox = "$" & lxformat(osold) & ControlChars.NewLine
                            dbox &= "$" & lxformat(osp) & ControlChars.NewLine & "^"
                            sw.WriteLine(dbox)
                        End If

                        If Not (Mid(dr(1), 1, 13) = "Wash Sale Adj") Then
                            sw.WriteLine("TD" & ControlChars.NewLine & "N" & s1 & ControlChars.NewLine & "C1" & ControlChars.NewLine & "L1")
                            If dr(8).Substring(dr(8).Length - 5, 5).ToString.ToUpper = "SHORT" Then
                                If dr(8).ToString.ToUpper = "CLOSED SHORT" Then
                                    dbox = "P" & lxformat1(cost) & " [short] " & dr(15) & ControlChars.NewLine
                                Else
                                    dbox = "P" & lxformat1(cost) & " [open short] " & dr(15) & ControlChars.NewLine
                                End If
                            Else
                                dbox = "P" & lxformat1(cost) & " " & dr(15) & ControlChars.NewLine
                            End If
                            dbox &= "D" & lxformat_date(dr(5)) & ControlChars.NewLine
                            dbox &= "D" & lxformat_date(dr(6))
                            sw.WriteLine(dbox)
                            dbox = "$" & lxformat(sold) & ControlChars.NewLine
                            dbox &= "$" & lxformat(nsold) & ControlChars.NewLine & "^"
                            sw.WriteLine(dbox)
                        End If
                    End If
                Next
            End If
            sw.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show("Error in generating TXF file :" & ex.Message)
            If sw IsNot Nothing Then sw.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Gives at least two and at most four decimals, rounded, with no thousands separator. For
    ''' example, 1234.5 gives 1234.50 and 1.23456 gives 1.2346.
    ''' </summary>
    Private Function lxformat(ByVal data) As Object
        Return Format(data, "########0.00##")
    End Function

    ''' <summary>
    ''' Pads month and day to two digits and writes a four-digit year. In .NET custom date formats
    ''' the / is replaced by the current culture's date separator.
    ''' </summary>
    Private Function lxformat_date(ByVal data) As Object
        Return Format(data, "MM/dd/yyyy")
    End Function

    ''' <summary>
    ''' Works like lxformat but keeps up to six decimals, and serves the lead figure on P lines and
    ''' in CSV descriptions. For example, 0.1234567 gives 0.123457.
    ''' </summary>
    Private Function lxformat1(ByVal data) As Object
        Return Format(data, "########0.00####")
    End Function

End Class
