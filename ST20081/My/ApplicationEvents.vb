Imports System.Data.SQLite

Namespace My

    Partial Friend Class MyApplication

        ' The program's SQL quotes some strings with double quotes ("Open%"), which SQLite takes as strings
        ' unless it is built without that (SQLITE_DQS=0, as the library here is): allow them on each connection.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler SQLiteConnection.Changed, AddressOf AllowDoubleQuotedStrings
        End Sub

        Private Shared Sub AllowDoubleQuotedStrings(ByVal sender As Object, ByVal e As ConnectionEventArgs)
            If e.EventType = SQLiteConnectionEventType.Opened Then
                CType(sender, SQLiteConnection).SetConfigurationOption(SQLiteConfigDbOpsEnum.SQLITE_DBCONFIG_DQS_DML, True)
            End If
        End Sub

    End Class

End Namespace
