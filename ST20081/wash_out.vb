' Holds the values of one wash record as a plain data object. Each property reads and writes its
' own private backing field with no validation, conversion or cross-field checks, so callers
' decide which combinations are consistent.
Imports System.Data.SQLite
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Public Class wash_out
    ''' <summary>
    ''' Fields keep their language defaults until set: zero for numbers, Nothing for the two strings
    ''' and Date.MinValue for _wash_adj_date, so an unset date cannot be told apart from an assigned
    ''' Date.MinValue.
    ''' </summary>
    Dim _wash_sid As Integer
    Dim _wash_symbol As String
    Dim _wash_adj_nshares As Double
    Dim _wash_adj_date As Date
    Dim _wash_adj_sid As Integer
    Dim _wash_adj_amount As Double
    ''' <summary>
    ''' The Int16 fields hold -32768 to 32767, so converting a larger value such as 40000 into
    ''' sport_id, dport_id or wash_tax_year raises OverflowException.
    ''' </summary>
    Dim _sport_id As Int16
    Dim _dport_id As Int16
    Dim _wash_tax_year As Int16
    Dim _wash_tax_month As String

    Public Property wash_sid() As Integer
        Get
            Return _wash_sid
        End Get
        Set(ByVal value As Integer)
            _wash_sid = value
        End Set
    End Property
    Public Property wash_symbol() As String
        Get
            Return _wash_symbol
        End Get
        Set(ByVal value As String)
            _wash_symbol = value
        End Set
    End Property
    ''' <summary>
    ''' Doubles are binary floating point, so fractional share counts or amounts such as 0.1 are
    ''' stored approximately.
    ''' </summary>
    Public Property wash_adj_nshares() As Double
        Get
            Return _wash_adj_nshares
        End Get
        Set(ByVal value As Double)
            _wash_adj_nshares = value
        End Set
    End Property
    Public Property wash_adj_date() As Date
        Get
            Return _wash_adj_date
        End Get
        Set(ByVal value As Date)
            _wash_adj_date = value
        End Set
    End Property
    Public Property wash_adj_sid() As Integer
        Get
            Return _wash_adj_sid
        End Get
        Set(ByVal value As Integer)
            _wash_adj_sid = value
        End Set
    End Property

    Public Property wash_adj_amount() As Double
        Get
            Return _wash_adj_amount
        End Get
        Set(ByVal value As Double)
            _wash_adj_amount = value
        End Set
    End Property
    Public Property sport_id() As Int16
        Get
            Return _sport_id
        End Get
        Set(ByVal value As Int16)
            _sport_id = value
        End Set
    End Property
    Public Property dport_id() As Int16
        Get
            Return _dport_id
        End Get
        Set(ByVal value As Int16)
            _dport_id = value
        End Set
    End Property
    Public Property wash_tax_year() As Int16
        Get
            Return _wash_tax_year
        End Get
        Set(ByVal value As Int16)
            _wash_tax_year = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the numeric tax year, the month is stored as text, so any string, including Nothing,
    ''' is accepted.
    ''' </summary>
    Public Property wash_tax_month() As String
        Get
            Return _wash_tax_month
        End Get
        Set(ByVal value As String)
            _wash_tax_month = value
        End Set
    End Property
End Class
