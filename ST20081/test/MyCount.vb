' Defines a SQLite aggregate that counts the rows in each group, ignoring argument values, by
' keeping a running integer in the context data.
Imports System.Data.SQLite

Namespace test
<SQLiteFunction(Name:="MyCount", Arguments:=-1, FuncType:=FunctionType.Aggregate)> _
Friend Class MyCount
    Inherits SQLiteFunction

    Public Overrides Sub [Step](ByVal args() As Object, ByVal nStep As Integer, ByRef contextData As Object)
        ' The first row starts the count at 1, and each later row adds one.
        If contextData Is Nothing Then
            contextData = 1
        Else
            contextData = CInt(contextData) + 1
        End If
    End Sub

    Public Overrides Function Final(ByVal contextData As Object) As Object
        Return contextData
    End Function


End Class
End Namespace
