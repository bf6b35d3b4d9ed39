Imports System.Drawing.Printing

''' <summary>
''' Prints a grid as it stands: its visible columns, headers and rows, scaled down to the page
''' width and carried over as many pages as the rows need, with the headers on every page. The
''' pages open in a print preview, which prints them from its toolbar.
''' </summary>
Public Class PrintDGV

    ''' <summary>
    ''' Shared between Print_DataGridView and the page events: rowpos is the next grid row to print
    ''' and pageno the page being drawn.
    ''' </summary>
    Private Shared dgv As DataGridView
    Private Shared cols As List(Of DataGridViewColumn)
    Private Shared rowpos As Integer
    Private Shared pageno As Integer

    Public Shared Sub Print_DataGridView(ByVal grid As DataGridView)
        Dim doc As New PrintDocument
        Dim preview As New PrintPreviewDialog
        Dim col As DataGridViewColumn

        dgv = grid
        cols = New List(Of DataGridViewColumn)
        For Each col In grid.Columns
            If col.Visible Then
                cols.Add(col)
            End If
        Next
        ' DisplayIndex order puts the columns on paper in the order the user sees them, not their
        ' collection order.
        cols.Sort(Function(a As DataGridViewColumn, b As DataGridViewColumn) a.DisplayIndex.CompareTo(b.DisplayIndex))

        doc.DocumentName = grid.Name
        AddHandler doc.BeginPrint, AddressOf doc_BeginPrint
        AddHandler doc.PrintPage, AddressOf doc_PrintPage

        preview.Document = doc
        preview.ClientSize = New Size(800, 700)
        preview.ShowDialog()
        preview.Dispose()
        doc.Dispose()
    End Sub

    Private Shared Sub doc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' The preview renders the pages, and printing from its toolbar runs the document again, so
        ' each run must restart at row 0 and page 1.
        rowpos = 0
        pageno = 0
    End Sub

    Private Shared Sub doc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim area As Rectangle = e.MarginBounds
        Dim total As Integer
        Dim scale As Single
        Dim fnt As Font
        Dim lineh As Single
        Dim x As Single
        Dim y As Single
        Dim w As Single
        Dim col As DataGridViewColumn
        Dim row As DataGridViewRow
        Dim cell As Rectangle
        Dim sf As New StringFormat(StringFormatFlags.NoWrap)

        sf.Trimming = StringTrimming.EllipsisCharacter
        sf.LineAlignment = StringAlignment.Center
        pageno = pageno + 1

        For Each col In cols
            total = total + col.Width
        Next
        ' With no visible width the page is left blank and HasMorePages stays false, so printing
        ' ends.
        If total = 0 Then
            Exit Sub
        End If
        ' The scale only shrinks: columns totalling 1000 on a 650-wide margin area give 0.65, and
        ' a total of 500 gives 1.
        scale = Math.Min(1.0F, CSng(area.Width / total))
        ' The font shrinks with the columns but not below 4 points; text that still doesn't fit is
        ' cut with an ellipsis.
        fnt = New Font(dgv.Font.FontFamily, Math.Max(dgv.Font.SizeInPoints * scale, 4.0F))
        lineh = fnt.GetHeight(e.Graphics) + 4
        y = area.Top

        ' headers
        x = area.Left
        For Each col In cols
            w = col.Width * scale
            cell = New Rectangle(CInt(x), CInt(y), CInt(w), CInt(lineh))
            e.Graphics.FillRectangle(Brushes.LightGray, cell)
            e.Graphics.DrawRectangle(Pens.Black, cell)
            e.Graphics.DrawString(col.HeaderText, fnt, Brushes.Black, cell, sf)
            x = x + w
        Next
        y = y + lineh

        ' rows, as many as the page holds
        Do While rowpos < dgv.Rows.Count
            row = dgv.Rows(rowpos)
            ' The grid's blank new-entry row is skipped but still counted past.
            If Not row.IsNewRow Then
                ' rowpos is not advanced here, so the row that didn't fit opens the next page,
                ' which HasMorePages asks for.
                If y + lineh > area.Bottom Then
                    e.HasMorePages = True
                    Exit Do
                End If
                x = area.Left
                For Each col In cols
                    w = col.Width * scale
                    cell = New Rectangle(CInt(x), CInt(y), CInt(w), CInt(lineh))
                    e.Graphics.DrawRectangle(Pens.Black, cell)
                    ' col.Index finds the cell by the column's own position, since cols is in
                    ' display order.
                    e.Graphics.DrawString(Convert.ToString(row.Cells(col.Index).FormattedValue), fnt, Brushes.Black, cell, sf)
                    x = x + w
                Next
                y = y + lineh
            End If
            rowpos = rowpos + 1
        Loop

        ' The page number goes just below the bottom margin.
        e.Graphics.DrawString("Page " & pageno, fnt, Brushes.Black, area.Left, area.Bottom + 4)
        fnt.Dispose()
    End Sub

End Class
