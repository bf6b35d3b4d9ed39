Imports System.Reflection

Namespace SUtility
''' <summary>
''' Compares two objects by the fields or properties named in SortString, a comma list such as
''' "tdate  , seqnum": the first name decides, the next breaks ties. Names ignore case.
''' </summary>
Public Class Sorter(Of T)
    Implements IComparer(Of T)

    Private _SortString As String = ""

    Public Property SortString() As String
        Get
            Return _SortString
        End Get
        Set(ByVal value As String)
            _SortString = value
        End Set
    End Property

    Public Function Compare(ByVal x As T, ByVal y As T) As Integer Implements IComparer(Of T).Compare
        Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        For Each part As String In _SortString.Split(","c)
            Dim name As String = part.Trim()
            If name = "" Then Continue For
            Dim xv, yv As Object
            Dim f As FieldInfo = GetType(T).GetField(name, flags)
            If f IsNot Nothing Then
                xv = f.GetValue(x)
                yv = f.GetValue(y)
            Else
                Dim p As PropertyInfo = GetType(T).GetProperty(name, flags)
                xv = p.GetValue(x, Nothing)
                yv = p.GetValue(y, Nothing)
            End If
            Dim c As Integer = System.Collections.Comparer.Default.Compare(xv, yv)
            If c <> 0 Then Return c
        Next
        Return 0
    End Function
End Class
End Namespace
