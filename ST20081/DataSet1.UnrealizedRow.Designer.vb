Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Wash_matchedRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_shifted() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_shiftedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_shifted' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_shiftedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_adj_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_adj_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_adj_amount' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_adj_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isseq_numNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.seq_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setseq_numNull()
            Me(Me.tableWash_matched.seq_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableWash_matched.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tableWash_matched.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_BasisNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_BasisNull()
            Me(Me.tableWash_matched.Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ProceedsNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Sale_ProceedsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ProceedsNull()
            Me(Me.tableWash_matched.Sale_ProceedsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tableWash_matched.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tableWash_matched.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGain_or_LossNull()
            Me(Me.tableWash_matched.Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.ActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionNull()
            Me(Me.tableWash_matched.ActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIs_OptionNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Is_OptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIs_OptionNull()
            Me(Me.tableWash_matched.Is_OptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_washNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.is_washColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_washNull()
            Me(Me.tableWash_matched.is_washColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_washedNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.is_washedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_washedNull()
            Me(Me.tableWash_matched.is_washedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_Cost_BasisNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_Cost_BasisNull()
            Me(Me.tableWash_matched.Wash_Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_yearNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_yearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_yearNull()
            Me(Me.tableWash_matched.Wash_yearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_tax_yearNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_tax_yearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_tax_yearNull()
            Me(Me.tableWash_matched.Wash_tax_yearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isreal_symNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.real_symColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setreal_symNull()
            Me(Me.tableWash_matched.real_symColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_Gain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.LT_Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_Gain_or_LossNull()
            Me(Me.tableWash_matched.LT_Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_monthNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_monthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_monthNull()
            Me(Me.tableWash_matched.Wash_monthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_tax_monthNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_tax_monthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_tax_monthNull()
            Me(Me.tableWash_matched.Wash_tax_monthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_nameNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Port_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_nameNull()
            Me(Me.tableWash_matched.Port_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdays_heldNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.days_heldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdays_heldNull()
            Me(Me.tableWash_matched.days_heldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ishowmany_washedNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.howmany_washedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sethowmany_washedNull()
            Me(Me.tableWash_matched.howmany_washedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_expiredNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.is_expiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_expiredNull()
            Me(Me.tableWash_matched.is_expiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswash_symNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.wash_symColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwash_symNull()
            Me(Me.tableWash_matched.wash_symColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_shiftedNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_shiftedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_shiftedNull()
            Me(Me.tableWash_matched.Wash_shiftedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_adj_amountNull() As Boolean
            Return Me.IsNull(Me.tableWash_matched.Wash_adj_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_adj_amountNull()
            Me(Me.tableWash_matched.Wash_adj_amountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UnrealizedRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnrealized As UnrealizedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnrealized = CType(Me.Table,UnrealizedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property buy_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.buy_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'buy_price' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.buy_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Current_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Current_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Current_price' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Current_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Cost_basisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_basis' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Cost_basisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Market_Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Market_ValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Market_Value' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Market_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Net_GL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Net_GLColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Net_GL' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Net_GLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Net_GL_per() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Net_GL_perColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Net_GL_per' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Net_GL_perColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property days_held() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.days_heldColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'days_held' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.days_heldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.ActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.ActionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUnrealized.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'Unrealized' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnrealized.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableUnrealized.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tableUnrealized.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbuy_priceNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.buy_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbuy_priceNull()
            Me(Me.tableUnrealized.buy_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tableUnrealized.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrent_priceNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Current_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrent_priceNull()
            Me(Me.tableUnrealized.Current_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_basisNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Cost_basisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_basisNull()
            Me(Me.tableUnrealized.Cost_basisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMarket_ValueNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Market_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMarket_ValueNull()
            Me(Me.tableUnrealized.Market_ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNet_GLNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Net_GLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNet_GLNull()
            Me(Me.tableUnrealized.Net_GLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNet_GL_perNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Net_GL_perColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNet_GL_perNull()
            Me(Me.tableUnrealized.Net_GL_perColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdays_heldNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.days_heldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdays_heldNull()
            Me(Me.tableUnrealized.days_heldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.ActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionNull()
            Me(Me.tableUnrealized.ActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableUnrealized.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tableUnrealized.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tableUnrealized.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MatchedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MatchedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MatchedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MatchedRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PortfolioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PortfolioRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PortfolioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PortfolioRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TransRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TransRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TransRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TransRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Matched1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Matched1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Matched1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Matched1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Matched2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Matched2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Matched2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Matched2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
    End Class
    
End Class
