Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MatchedRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shares() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMatched.SharesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shares' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.SharesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Aquired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Date_AquiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Aquired' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Date_AquiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_Sold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Date_SoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_Sold' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Date_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Proceeds() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Sale_ProceedsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Proceeds' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Sale_ProceedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Cost_BasisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Basis' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Cost_BasisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gain_or_Loss' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Port_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_name' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Port_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property days_held() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMatched.days_heldColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'days_held' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.days_heldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LT_Gain_or_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched.LT_Gain_or_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LT_Gain_or_Loss' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.LT_Gain_or_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_year() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Wash_yearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_year' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Wash_yearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.ActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.ActionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_expired() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMatched.is_expiredColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_expired' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.is_expiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wash_sym() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.wash_symColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wash_sym' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.wash_symColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_option() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMatched.is_optionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_option' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.is_optionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_shifted() As String
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Wash_shiftedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_shifted' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Wash_shiftedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wash_adj_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMatched.Wash_adj_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wash_adj_amount' in table 'Matched' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMatched.Wash_adj_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tableMatched.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tableMatched.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSharesNull() As Boolean
            Return Me.IsNull(Me.tableMatched.SharesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSharesNull()
            Me(Me.tableMatched.SharesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_AquiredNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Date_AquiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_AquiredNull()
            Me(Me.tableMatched.Date_AquiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_SoldNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Date_SoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_SoldNull()
            Me(Me.tableMatched.Date_SoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ProceedsNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Sale_ProceedsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ProceedsNull()
            Me(Me.tableMatched.Sale_ProceedsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_BasisNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Cost_BasisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_BasisNull()
            Me(Me.tableMatched.Cost_BasisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGain_or_LossNull()
            Me(Me.tableMatched.Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_nameNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Port_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_nameNull()
            Me(Me.tableMatched.Port_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdays_heldNull() As Boolean
            Return Me.IsNull(Me.tableMatched.days_heldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdays_heldNull()
            Me(Me.tableMatched.days_heldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLT_Gain_or_LossNull() As Boolean
            Return Me.IsNull(Me.tableMatched.LT_Gain_or_LossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLT_Gain_or_LossNull()
            Me(Me.tableMatched.LT_Gain_or_LossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_yearNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Wash_yearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_yearNull()
            Me(Me.tableMatched.Wash_yearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tableMatched.ActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionNull()
            Me(Me.tableMatched.ActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_expiredNull() As Boolean
            Return Me.IsNull(Me.tableMatched.is_expiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_expiredNull()
            Me(Me.tableMatched.is_expiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswash_symNull() As Boolean
            Return Me.IsNull(Me.tableMatched.wash_symColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwash_symNull()
            Me(Me.tableMatched.wash_symColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_optionNull() As Boolean
            Return Me.IsNull(Me.tableMatched.is_optionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_optionNull()
            Me(Me.tableMatched.is_optionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_shiftedNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Wash_shiftedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_shiftedNull()
            Me(Me.tableMatched.Wash_shiftedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWash_adj_amountNull() As Boolean
            Return Me.IsNull(Me.tableMatched.Wash_adj_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWash_adj_amountNull()
            Me(Me.tableMatched.Wash_adj_amountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PortfolioRow
        Inherits Global.System.Data.DataRow
        
        Private tablePortfolio As PortfolioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePortfolio = CType(Me.Table,PortfolioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property port_id() As Short
            Get
                Try 
                    Return CType(Me(Me.tablePortfolio.port_idColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'port_id' in table 'Portfolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePortfolio.port_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Port_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablePortfolio.Port_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Port_name' in table 'Portfolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePortfolio.Port_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creation_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePortfolio.creation_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creation_date' in table 'Portfolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePortfolio.creation_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Init_cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePortfolio.Init_cashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Init_cash' in table 'Portfolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePortfolio.Init_cashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property curr_cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePortfolio.curr_cashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curr_cash' in table 'Portfolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePortfolio.curr_cashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isport_idNull() As Boolean
            Return Me.IsNull(Me.tablePortfolio.port_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setport_idNull()
            Me(Me.tablePortfolio.port_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPort_nameNull() As Boolean
            Return Me.IsNull(Me.tablePortfolio.Port_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPort_nameNull()
            Me(Me.tablePortfolio.Port_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreation_dateNull() As Boolean
            Return Me.IsNull(Me.tablePortfolio.creation_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreation_dateNull()
            Me(Me.tablePortfolio.creation_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInit_cashNull() As Boolean
            Return Me.IsNull(Me.tablePortfolio.Init_cashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInit_cashNull()
            Me(Me.tablePortfolio.Init_cashColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscurr_cashNull() As Boolean
            Return Me.IsNull(Me.tablePortfolio.curr_cashColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcurr_cashNull()
            Me(Me.tablePortfolio.curr_cashColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TransRow
        Inherits Global.System.Data.DataRow
        
        Private tableTrans As TransDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTrans = CType(Me.Table,TransDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lot_num() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTrans.Lot_numColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lot_num' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.Lot_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrans.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTrans.QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTrans.TdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tdate' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.TdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property action() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrans.actionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.actionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTrans.priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property commision() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTrans.commisionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Commision' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.commisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property port_id() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTrans.port_idColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'port_id' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.port_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fee() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTrans.FeeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fee' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.FeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property type() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTrans.typeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Trans' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrans.typeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
