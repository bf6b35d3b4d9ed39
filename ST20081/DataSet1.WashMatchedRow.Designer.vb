Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class mth_matchedRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Port_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_name' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Port_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablemth_matched.Month_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month_name' in table 'mth_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_matched.Month_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tablemth_matched.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tablemth_matched.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tablemth_matched.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tablemth_matched.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ProceedsNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Sale_ProceedsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ProceedsNull()
            Me(Me.tablemth_matched.Sale_ProceedsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_BasisNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_BasisNull()
            Me(Me.tablemth_matched.Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGain_or_LossNull()
            Me(Me.tablemth_matched.Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_nameNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Port_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_nameNull()
            Me(Me.tablemth_matched.Port_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonth_nameNull() As Boolean
            Return Me.IsNull(Me.tablemth_matched.Month_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonth_nameNull()
            Me(Me.tablemth_matched.Month_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class mth_summaryRow
        Inherits Global.System.Data.DataRow
        
        Private tablemth_summary As mth_summaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablemth_summary = CType(Me.Table,mth_summaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property month_id() As String
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.month_idColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'month_id' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.month_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tot_trades() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.tot_tradesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_trades' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.tot_tradesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property num_wins() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.num_winsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'num_wins' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.num_winsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property num_losses() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.num_lossesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'num_losses' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.num_lossesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property long_trades() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.long_tradesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'long_trades' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.long_tradesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property short_trades() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.short_tradesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'short_trades' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.short_tradesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tot_gl() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.tot_glColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_gl' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.tot_glColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property per_win() As Double
            Get
                Try 
                    Return CType(Me(Me.tablemth_summary.per_winColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'per_win' in table 'mth_summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemth_summary.per_winColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismonth_idNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.month_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmonth_idNull()
            Me(Me.tablemth_summary.month_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istot_tradesNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.tot_tradesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settot_tradesNull()
            Me(Me.tablemth_summary.tot_tradesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnum_winsNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.num_winsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnum_winsNull()
            Me(Me.tablemth_summary.num_winsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnum_lossesNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.num_lossesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnum_lossesNull()
            Me(Me.tablemth_summary.num_lossesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islong_tradesNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.long_tradesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlong_tradesNull()
            Me(Me.tablemth_summary.long_tradesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isshort_tradesNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.short_tradesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setshort_tradesNull()
            Me(Me.tablemth_summary.short_tradesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istot_glNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.tot_glColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settot_glNull()
            Me(Me.tablemth_summary.tot_glColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isper_winNull() As Boolean
            Return Me.IsNull(Me.tablemth_summary.per_winColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setper_winNull()
            Me(Me.tablemth_summary.per_winColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Wash_matchedRow
        Inherits Global.System.Data.DataRow
        
        Private tableWash_matched As Wash_matchedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWash_matched = CType(Me.Table,Wash_matchedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seq_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.seq_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seq_num' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.seq_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Basis' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Proceeds() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Sale_ProceedsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Proceeds' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Sale_ProceedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gain_or_Loss' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.ActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.ActionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Is_Option() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Is_OptionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Is_Option' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Is_OptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_wash() As Short
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.is_washColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_wash' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.is_washColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_washed() As Short
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.is_washedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_washed' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.is_washedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_Cost_Basis' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_year() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_yearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_year' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_yearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_tax_year() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_tax_yearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_tax_year' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_tax_yearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property real_sym() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.real_symColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'real_sym' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.real_symColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.LT_Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_Gain_or_Loss' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.LT_Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_month() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_monthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_month' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_monthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_tax_month() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Wash_tax_monthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_tax_month' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Wash_tax_monthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.Port_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_name' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.Port_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property days_held() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.days_heldColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'days_held' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.days_heldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property howmany_washed() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.howmany_washedColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'howmany_washed' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.howmany_washedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_expired() As Short
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.is_expiredColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_expired' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.is_expiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wash_sym() As String
            Get
                Try 
                    Return CType(Me(Me.tableWash_matched.wash_symColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_sym' in table 'Wash_matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWash_matched.wash_symColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
