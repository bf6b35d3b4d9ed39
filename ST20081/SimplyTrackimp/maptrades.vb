Namespace SimplyTrackimp
''' <summary>
''' One trade while SThelper pairs buys with sells. It is a class, so the lists hand out the same
''' object and the matching loops update it in place.
''' </summary>
Public Class maptrades
    Public tdate As Date
    Public symbol As String
    ''' <summary>
    ''' The symbol as traded; for options symbol holds the contract key instead.
    ''' </summary>
    Public origsymbol As String
    Public action As String
    Public option_type As String
    Public dtexpire As Date
    Public strike As Double
    Public price As Double
    Public nshars As Double
    Public fee As Double
    Public broker_cost As Double
    ''' <summary>
    ''' Shares not yet paired; mapped turns True when a pairing brings it to zero.
    ''' </summary>
    Public mapleft As Double
    Public mapped As Boolean
    ''' <summary>
    ''' True once the trade has been adjusted for a split.
    ''' </summary>
    Public sadj As Boolean
    Public seqnum As Long
    ''' <summary>
    ''' The trade's Type column; stype is 1 for the short side (SHORT and COVER).
    ''' </summary>
    Public atype As Integer
    Public stype As Integer
End Class
End Namespace
