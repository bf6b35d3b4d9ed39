' Stand-in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel): Excel, the host
' program, is not here. It holds only the members the import wizard calls (Importfile.saveascsv_m1)
' and hands the reading of the workbook on to ExcelDataReader. Open reads the active sheet of an
' .xls/.xlsx file and, as Excel does, refuses a file that is not a workbook; SaveAs with format 6
' (xlCSV) writes it as CSV; selecting and auto-fitting change nothing in what is saved.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly m_workbooks As Workbooks
        Private m_selection As Object

        Public Sub New()
            m_workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return m_workbooks
            End Get
        End Property

        ' The workbook opened last and not yet closed, or Nothing.
        Public ReadOnly Property ActiveWorkbook() As Workbook
            Get
                Return m_workbooks.Last()
            End Get
        End Property

        Public ReadOnly Property ActiveSheet() As Object
            Get
                If ActiveWorkbook Is Nothing Then Return Nothing
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Selection() As Object
            Get
                Return m_selection
            End Get
        End Property

        Friend Sub SetSelection(ByVal value As Object)
            m_selection = value
        End Sub

        Public Sub Quit()
            m_workbooks.Close()
            m_selection = Nothing
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly m_app As Application
        Private ReadOnly m_list As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            m_app = app
        End Sub

        ' Reads the workbook's active sheet (the first one if none is marked active).
        Public Function Open(ByVal Filename As String) As Workbook
            Dim rows As New List(Of Object())
            Using stream As FileStream = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim config As New ExcelReaderConfiguration With {.LeaveOpen = True}
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream, config)
                    Do
                        If reader.IsActiveSheet Then Exit Do
                        If Not reader.NextResult() Then
                            reader.Reset()
                            Exit Do
                        End If
                    Loop
                    While reader.Read()
                        Dim values(reader.FieldCount - 1) As Object
                        For i As Integer = 0 To reader.FieldCount - 1
                            values(i) = reader.GetValue(i)
                        Next
                        rows.Add(values)
                    End While
                End Using
            End Using
            Dim wb As New Workbook(Me, New Worksheet(m_app, rows))
            m_list.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            m_list.Clear()
        End Sub

        Friend Function Last() As Workbook
            If m_list.Count = 0 Then Return Nothing
            Return m_list(m_list.Count - 1)
        End Function

        Friend Sub Remove(ByVal wb As Workbook)
            m_list.Remove(wb)
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly m_parent As Workbooks
        Private ReadOnly m_sheet As Worksheet

        Friend Sub New(ByVal parent As Workbooks, ByVal sheet As Worksheet)
            m_parent = parent
            m_sheet = sheet
        End Sub

        Public ReadOnly Property ActiveSheet() As Object
            Get
                Return m_sheet
            End Get
        End Property

        ' FileFormat 6 is xlCSV: each row of the active sheet becomes one line, values separated by
        ' commas, a value holding a comma, quote or line break quoted; the text is UTF-8 without a BOM.
        Public Sub SaveAs(ByVal Filename As String, ByVal FileFormat As Integer)
            If FileFormat <> 6 Then Throw New NotSupportedException("Only CSV (6) can be saved.")
            Using writer As New StreamWriter(Filename, False, New UTF8Encoding(False))
                For Each row As Object() In m_sheet.Rows
                    Dim fields(row.Length - 1) As String
                    For i As Integer = 0 To row.Length - 1
                        fields(i) = CsvField(row(i))
                    Next
                    writer.Write(String.Join(",", fields) & vbCrLf)
                Next
            End Using
        End Sub

        ' Nothing in this stand-in edits a workbook, so there is never anything to save.
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            m_parent.Remove(Me)
        End Sub

        Private Shared Function CsvField(ByVal value As Object) As String
            Dim s As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                s = ""
            ElseIf TypeOf value Is Date Then
                Dim d As Date = CDate(value)
                s = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            ElseIf TypeOf value Is Boolean Then
                s = If(CBool(value), "TRUE", "FALSE")
            Else
                s = value.ToString()
            End If
            If s.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                s = """" & s.Replace("""", """""") & """"
            End If
            Return s
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly App As Application
        Friend ReadOnly Rows As List(Of Object())

        Friend Sub New(ByVal app As Application, ByVal rows As List(Of Object()))
            Me.App = app
            Me.Rows = rows
        End Sub

        Public ReadOnly Property UsedRange() As Range
            Get
                Return New Range(Me)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly m_sheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            m_sheet = sheet
        End Sub

        Public ReadOnly Property Columns() As Range
            Get
                Return Me
            End Get
        End Property

        ' Makes the range the application's selection.
        Public Function [Select]() As Object
            m_sheet.App.SetSelection(Me)
            Return True
        End Function

        ' Column widths are not part of a CSV file.
        Public Function AutoFit() As Object
            Return True
        End Function
    End Class

End Namespace
