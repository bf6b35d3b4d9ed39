' Plain data holders for one trade record and its option variant, with no logic beyond storing and
' returning values. Each public property reads and writes one private field, with no validation,
' rounding or change notification, so callers see exactly what was last assigned. The option class
' extends the base record, so it carries every base field plus four option-specific ones.
Namespace SimplyTrackimp
Public Class transactions

    ''' <summary>
    ''' Int16 limits port ids to -32768..32767, and assigning a larger Integer value throws an
    ''' overflow at run time.
    ''' </summary>
    Private _port_id As Int16
    Public Property port_id() As Int16
        Get
            Return _port_id
        End Get
        Set(ByVal value As Int16)
            _port_id = value
        End Set
    End Property
    Private _Lot_num As Int64
    Public Property Lot_num() As Int64
        Get
            Return _Lot_num
        End Get
        Set(ByVal value As Int64)
            _Lot_num = value
        End Set
    End Property

    ''' <summary>
    ''' Backs the property Tdate; if it is never set it keeps the Date default of midnight, January
    ''' 1 of year 1.
    ''' </summary>
    Private _Date As Date
    Public Property Tdate() As Date
        Get
            Return _Date
        End Get
        Set(ByVal value As Date)
            _Date = value
        End Set
    End Property

    ''' <summary>
    ''' Strings start as Nothing, not empty, so callers should handle Nothing for a record whose
    ''' text was never filled.
    ''' </summary>
    Private _Symbol As String
    Public Property Symbol() As String
        Get
            Return _Symbol
        End Get
        Set(ByVal value As String)
            _Symbol = value
        End Set
    End Property

    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _Action As String
    Public Property Action() As String
        Get
            Return _Action
        End Get
        Set(ByVal value As String)
            _Action = value
        End Set
    End Property

    Private _Price As Double
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal value As Double)
            _Price = value
        End Set
    End Property

    Private _Qty As Double
    Public Property Qty() As Double
        Get 
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed under the spelling Commision, so code that reads or sets it must use that name.
    ''' </summary>
    Private _Commi As Double
    Public Property Commision() As Double
        Get
            Return _Commi
        End Get
        Set(ByVal value As Double)
            _Commi = value
        End Set
    End Property

    Private _Fee As Double
    Public Property Fee() As Double
        Get
            Return _Fee
        End Get
        Set(ByVal value As Double)
            _Fee = value
        End Set
    End Property

    ''' <summary>
    ''' Any Int16 is accepted; nothing here restricts which codes are meaningful.
    ''' </summary>
    Private _Type As Int16
    Public Property Type() As Int16
        Get
            Return _Type
        End Get
        Set(ByVal value As Int16)
            _Type = value
        End Set
    End Property
    ''' <summary>
    ''' Set independently of the object's class, so a base record can be True and an opttrans can be
    ''' False unless the caller keeps them in step.
    ''' </summary>
    Private _is_option As Boolean
    Public Property is_option() As Boolean
        Get
            Return _is_option
        End Get
        Set(ByVal value As Boolean)
            _is_option = value
        End Set
    End Property
End Class

'opttrans hereda de transactions; la idea es que ya no duplicamos tanta información
Public Class opttrans
    Inherits transactions

    Private _option_type As String
    Public Property option_type() As String
        Get
            Return _option_type
        End Get
        Set(ByVal value As String)
            _option_type = value
        End Set
    End Property

    Private _dtexpire As Date
    Public Property dtexpire() As Date
        Get
            Return _dtexpire
        End Get
        Set(ByVal value As Date)
            _dtexpire = value
        End Set
    End Property

    Private _strike As Double
    Public Property strike() As Double
        Get
            Return _strike
        End Get
        Set(ByVal value As Double)
            _strike = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 and is not applied to Price or Qty anywhere in these classes.
    ''' </summary>
    Private _multiplier As Double
    Public Property multiplier() As Double
        Get
            Return _multiplier
        End Get
        Set(ByVal value As Double)
            _multiplier = value
        End Set
    End Property
End Class

End Namespace
