Namespace SimplyTrackimp
''' <summary>
''' Converts an older data file, the XML trade file that SimplyTrackDAL.xmldal reads and writes,
''' into the current database: each portfolio is added under a new id and its trades become that
''' portfolio's stock transactions.
''' </summary>
Public Class stconvert
    Public oldfname As String

    ''' <summary>
    ''' Returns True once every portfolio and its trades are stored, False when the file cannot be
    ''' read as an older data file or a portfolio cannot be stored.
    ''' </summary>
    Public Function convertstoldfiles() As Boolean
        Dim xdal As New SimplyTrackDAL.xmldal
        Dim ports As DataTable
        Try
            xdal.load_xml(oldfname)
            ports = xdal.get_portfolios(oldfname)
            If ports Is Nothing Then Return False

            For Each prow As DataRow In ports.Rows
                Dim port_id As Integer = sqliteDAL.get_max_port_id(stcommonf.dbFile) + 1
                If Not sqliteDAL.createport(stcommonf.dbFile, port_id, prow("Port_name").ToString, _
                    If(IsDBNull(prow("Init_cash")), 0, prow("Init_cash")), _
                    If(IsDBNull(prow("curr_cash")), 0, prow("curr_cash")), "None", "None") Then
                    Return False
                End If
                Dim trans As DataTable = xdal.sel_trans(prow("port_id"))
                If Not trans Is Nothing AndAlso trans.Rows.Count > 0 Then
                    If Not sqliteDAL.insTransaction(port_id, stcommonf.dbFile, trans, False) Then Return False
                End If
            Next
        Catch ex As Exception
            ' Not an older data file: a file that is not XML, or one without its portfolio columns.
            Return False
        End Try
        Return True
    End Function
End Class
End Namespace
