Imports System.Data.SqlClient
Imports System.Data
Imports System.Security
Namespace SimplyTrackDAL
''' <summary>
''' Holds portfolios and transactions in a single DataSet kept in memory. Changes reach disk only
''' through save_xml.
''' </summary>
Public Class xmldal
    Private m_ds As DataSet
    Public Property get_ds() As DataSet
        Get
            Return m_ds
        End Get
        Set(ByVal value As DataSet)
            m_ds = value
        End Set
    End Property
    Public Sub new()
        m_ds = New data.DataSet
    End Sub
    Public Sub load_xml(ByVal myfile As String)
        ' ReadXml adds the file's tables and rows to whatever m_ds already holds.
        m_ds.ReadXml(myfile)
    End Sub
    Public Sub save_xml(ByVal myfile As String, ByVal dstrades As DataSet)
        ' The schema is written with the data so column types survive a reload.
        m_ds.WriteXml(myfile, XmlWriteMode.WriteSchema)
    End Sub
    Public Sub make_sample_file(ByVal myfile As String, ByVal dstrades As DataSet)
        ' From here on the passed DataSet itself is the one held and edited.
        m_ds = dstrades
        m_ds.WriteXml(myfile, XmlWriteMode.WriteSchema)
    End Sub
    Public Function get_portfolios(ByVal myfile As String) As DataTable
        ' Returns Nothing when the DataSet has no table of that name.
        Return m_ds.Tables("portfolio")
    End Function

    Public Function sel_trans(ByVal portID As Integer) As DataTable
        Try
            Dim myPortTable As New DataTable
            ' Clone copies only the columns. The rows are imported copies, so edits to the result
            ' do not reach m_ds until upd_trans.
            myPortTable = m_ds.Tables("trans").Clone
            Dim foundRows() As DataRow
            foundRows = m_ds.Tables("trans").Select("port_id=" & portID)
            For i As Integer = 0 To foundRows.Length - 1
                myPortTable.ImportRow(foundRows(i))
            Next
            Return myPortTable
        Catch ex As Exception
            ' Also returned when the "trans" table does not exist.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Replaces every transaction of one portfolio with the rows in dt. dt should hold only that
    ''' portfolio's rows.
    ''' </summary>
    Public Function upd_trans(ByVal portID As Integer, ByVal dt As DataTable) As Boolean
        Try
            Dim myPortTable As DataTable
            Dim foundRows() As DataRow
            myPortTable = m_ds.Tables("trans")

            'retrieve the rows to be deleted,this will return an array of rowobjects
            foundRows = myPortTable.Select("port_id=" & portID)
            'now delete each row in the array
            For i As Integer = 0 To foundRows.Length - 1
                ' The later AcceptChanges removes the deleted rows for good before the merge. It
                ' also accepts every other pending change in the table.
                foundRows(i).Delete()
            Next
            ' Update database by removing deleted rows.
            m_ds.Tables("trans").AcceptChanges()
            'merge data
            m_ds.Tables("trans").Merge(dt)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Return True
    End Function
    Public Function delete_trans(ByVal portID As Integer) As Boolean
        Try
            Dim myPortTable As DataTable
            Dim foundRows() As DataRow
            myPortTable = m_ds.Tables("trans")

            'retrieve the rows to be deleted,this will return an array of rowobjects
            foundRows = myPortTable.Select("port_id=" & portID)
            'now delete each row in the array
            For i As Integer = 0 To foundRows.Length - 1
                ' Removal is in memory only. The file keeps the rows until save_xml.
                foundRows(i).Delete()
            Next
            ' Update database by removing deleted rows.
            m_ds.Tables("trans").AcceptChanges()
        Catch ex As Exception
            Return False
        End Try
        Return True


    End Function
   
    ''' <summary>
    ''' Copies one portfolio's rows into a new, separate table. Returns Nothing on any error,
    ''' including a missing "portfolios" table.
    ''' </summary>
    Public Function sel_port(ByVal portID As Integer) As DataTable
        Try
            Dim myPortTable As DataTable = m_ds.Tables("portfolios").Clone
            myPortTable.TableName = "porttemp"
            Dim foundRows() As DataRow
            foundRows = m_ds.Tables("portfolios").Select("port_id=" & portID)
            For i As Integer = 0 To foundRows.Length - 1
                myPortTable.ImportRow(foundRows(i))
            Next
            Return myPortTable
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same replace-then-merge order as upd_trans, applied to the "portfolios" table.
    ''' </summary>
    Public Function upd_port(ByVal portID As Integer, ByVal dt As DataTable) As Boolean
        Try
            Dim myPortTable As DataTable
            Dim foundRows() As DataRow
            myPortTable = m_ds.Tables("portfolios")

            'retrieve the rows to be deleted,this will return an array of rowobjects
            foundRows = myPortTable.Select("port_id=" & portID)
            'now delete each row in the array
            For i As Integer = 0 To foundRows.Length - 1
                foundRows(i).Delete()
            Next
            ' Update database by removing deleted rows.
            m_ds.Tables("portfolios").AcceptChanges()
            'merge data
            m_ds.Tables("portfolios").Merge(dt)
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function
    Public Function delete_port(ByVal portID As Integer) As Boolean
        Try
            Dim myPortTable As DataTable
            Dim foundRows() As DataRow
            myPortTable = m_ds.Tables("portfolios")

            'retrieve the rows to be deleted,this will return an array of rowobjects
            foundRows = myPortTable.Select("port_id=" & portID)
            'now delete each row in the array
            For i As Integer = 0 To foundRows.Length - 1
                foundRows(i).Delete()
            Next
            ' Update database by removing deleted rows.
            m_ds.Tables("portfolios").AcceptChanges()

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Class
End Namespace
