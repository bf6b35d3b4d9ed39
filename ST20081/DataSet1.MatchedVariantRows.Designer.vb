Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TransRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrans.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLot_numNull() As Boolean
            Return Me.IsNull(Me.tableTrans.Lot_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLot_numNull()
            Me(Me.tableTrans.Lot_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableTrans.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableTrans.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableTrans.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableTrans.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTdateNull() As Boolean
            Return Me.IsNull(Me.tableTrans.TdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTdateNull()
            Me(Me.tableTrans.TdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsactionNull() As Boolean
            Return Me.IsNull(Me.tableTrans.actionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetactionNull()
            Me(Me.tableTrans.actionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspriceNull() As Boolean
            Return Me.IsNull(Me.tableTrans.priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpriceNull()
            Me(Me.tableTrans.priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscommisionNull() As Boolean
            Return Me.IsNull(Me.tableTrans.commisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcommisionNull()
            Me(Me.tableTrans.commisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isport_idNull() As Boolean
            Return Me.IsNull(Me.tableTrans.port_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setport_idNull()
            Me(Me.tableTrans.port_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeeNull() As Boolean
            Return Me.IsNull(Me.tableTrans.FeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeeNull()
            Me(Me.tableTrans.FeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstypeNull() As Boolean
            Return Me.IsNull(Me.tableTrans.typeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettypeNull()
            Me(Me.tableTrans.typeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTrans.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTrans.NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Matched1Row
        Inherits Global.System.Data.DataRow
        
        Private tableMatched1 As Matched1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMatched1 = CType(Me.Table,Matched1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Proceeds() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Sale_ProceedsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Proceeds' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Sale_ProceedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Basis' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gain_or_Loss' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_id() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMatched1.Port_idColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_id' in table 'Matched1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched1.Port_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableMatched1.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tableMatched1.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tableMatched1.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tableMatched1.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ProceedsNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Sale_ProceedsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ProceedsNull()
            Me(Me.tableMatched1.Sale_ProceedsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_BasisNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_BasisNull()
            Me(Me.tableMatched1.Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGain_or_LossNull()
            Me(Me.tableMatched1.Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_idNull() As Boolean
            Return Me.IsNull(Me.tableMatched1.Port_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_idNull()
            Me(Me.tableMatched1.Port_idColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Matched2Row
        Inherits Global.System.Data.DataRow
        
        Private tableMatched2 As Matched2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMatched2 = CType(Me.Table,Matched2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Seq_num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Seq_numColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Seq_num' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Seq_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Proceeds() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Sale_ProceedsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Proceeds' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Sale_ProceedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Basis' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gain_or_Loss' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.ActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.ActionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_id() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMatched2.Port_idColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_id' in table 'Matched2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched2.Port_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeq_numNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Seq_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeq_numNull()
            Me(Me.tableMatched2.Seq_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableMatched2.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tableMatched2.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tableMatched2.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tableMatched2.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ProceedsNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Sale_ProceedsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ProceedsNull()
            Me(Me.tableMatched2.Sale_ProceedsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_BasisNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_BasisNull()
            Me(Me.tableMatched2.Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGain_or_LossNull()
            Me(Me.tableMatched2.Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.ActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionNull()
            Me(Me.tableMatched2.ActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_idNull() As Boolean
            Return Me.IsNull(Me.tableMatched2.Port_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_idNull()
            Me(Me.tableMatched2.Port_idColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class mth_matchedRow
        Inherits Global.System.Data.DataRow
        
        Private tablemth_matched As mth_matchedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablemth_matched = CType(Me.Table,mth_matchedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Proceeds() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Sale_ProceedsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Proceeds' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Sale_ProceedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Basis' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gain_or_Loss' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Gain_or_LossColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
