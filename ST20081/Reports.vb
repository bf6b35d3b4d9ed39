''' <summary>
''' Shows one report run from the Reports page: a heading with the report's name, its tax year or
''' dates and the name, SSN and 8949 box handed in, and the report's rows in a grid. Each window
''' keeps its own copy of the rows, because make_report_table hands out the shared DataSet11
''' table that the next report clears.
''' </summary>
Public Class Reports

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' layout picks the report; year is the tax year; n is 1 for the wash version of layouts 2,
    ''' 50 and 51, and for layout 15 it is 1 when closed trades are included. fromdate/todate are
    ''' the date range of layouts 8 and 18 (fromdate is the as-of date of layout 15); s1, s2, s3
    ''' are the name, SSN and Form 8949 box.
    ''' </summary>
    Public Sub Loadreport(ByVal rtable As DataTable, ByVal layout As Integer, ByVal year As Integer, ByVal n As Integer, ByVal fromdate As String, ByVal todate As String, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String)
        Dim head As String = report_name(layout, n)

        Select Case layout
            Case 2, 6, 7, 9, 10, 11, 12, 50, 51
                head = head & "   Tax year " & year
            Case 8, 18
                head = head & "   from " & fromdate & " to " & todate
            Case 15
                head = head & "   as of " & fromdate
        End Select
        Me.Text = report_name(layout, n)

        If s1 <> "" Then
            head = head & vbCrLf & "Name: " & s1
        End If
        If s2 <> "" Then
            head = head & vbCrLf & "SSN: " & s2
        End If
        If s3 <> "" Then
            head = head & vbCrLf & "Form 8949 box: " & s3
        End If
        headlbl.Text = head

        If layout = 15 And n = 0 Then
            ' "Include closed trades" unchecked: the as-of table's closed rows are left out.
            reportgrid.DataSource = New DataView(rtable.Copy(), "Action NOT LIKE 'Closed%'", "", DataViewRowState.CurrentRows)
        Else
            reportgrid.DataSource = rtable.Copy()
        End If
    End Sub

    ''' <summary>
    ''' Layout 3: the matched trades by month over the monthly summary.
    ''' </summary>
    Public Sub Loadreport1(ByVal rtable1 As DataTable, ByVal rtable2 As DataTable, ByVal layout As Integer)
        Me.Text = report_name(layout, 0)
        headlbl.Text = Me.Text
        reportgrid.DataSource = rtable1.Copy()
        reportgrid2.DataSource = rtable2.Copy()
        reportgrid2.Visible = True
    End Sub

    ''' <summary>
    ''' The report names of the Reports page's tree for each layout (Form1.ReportGeneration.vb).
    ''' </summary>
    Private Function report_name(ByVal layout As Integer, ByVal n As Integer) As String
        Dim wash As String = ""
        If n = 1 Then
            wash = " with wash"
        End If
        Select Case layout
            Case 1
                Return "Realized gains and losses"
            Case 2
                Return "Short term schedule D-1" & wash
            Case 3
                Return "Gains and losses by month no wash"
            Case 4
                Return "Realized gains and losses with wash"
            Case 5
                Return "Gains and losses by month"
            Case 6
                Return "Long term schedule D-1"
            Case 7
                Return "Long term schedule D-1 with wash"
            Case 8
                Return "Gains and losses by date range with wash"
            Case 9
                Return "Form 4797 Gains and Losses"
            Case 10
                Return "Form 4797 Gains and Losses - Long Term"
            Case 11
                Return "1099 Consolidation Report"
            Case 12
                Return "Securities Marked-to-Market report"
            Case 13
                Return "Unrealized Summary"
            Case 14
                Return "Unrealized Detailed"
            Case 15
                Return "Unrealized Asof Date"
            Case 16
                Return "Realized gains and losses by symbol"
            Case 18
                Return "Gains and losses by date range with nowash"
            Case 20
                Return "Unrealized with wash"
            Case 50
                Return "Short Term Form 8949" & wash
            Case 51
                Return "Long Term Form 8949" & wash
            Case Else
                Return "Report"
        End Select
    End Function

End Class
