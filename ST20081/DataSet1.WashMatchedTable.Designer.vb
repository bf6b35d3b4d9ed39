Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class mth_summaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnmonth_id As Global.System.Data.DataColumn
        
        Private columntot_trades As Global.System.Data.DataColumn
        
        Private columnnum_wins As Global.System.Data.DataColumn
        
        Private columnnum_losses As Global.System.Data.DataColumn
        
        Private columnlong_trades As Global.System.Data.DataColumn
        
        Private columnshort_trades As Global.System.Data.DataColumn
        
        Private columntot_gl As Global.System.Data.DataColumn
        
        Private columnper_win As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "mth_summary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property month_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmonth_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_tradesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_trades
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property num_winsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnum_wins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property num_lossesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnum_losses
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property long_tradesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlong_trades
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property short_tradesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnshort_trades
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_glColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_gl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property per_winColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnper_win
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As mth_summaryRow
            Get
                Return CType(Me.Rows(index),mth_summaryRow)
            End Get
        End Property
        
        Public Event mth_summaryRowChanging As mth_summaryRowChangeEventHandler
        
        Public Event mth_summaryRowChanged As mth_summaryRowChangeEventHandler
        
        Public Event mth_summaryRowDeleting As mth_summaryRowChangeEventHandler
        
        Public Event mth_summaryRowDeleted As mth_summaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addmth_summaryRow(ByVal row As mth_summaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addmth_summaryRow(ByVal month_id As String, ByVal tot_trades As Double, ByVal num_wins As Double, ByVal num_losses As Double, ByVal long_trades As Double, ByVal short_trades As Double, ByVal tot_gl As Double, ByVal per_win As Double) As mth_summaryRow
            Dim rowmth_summaryRow As mth_summaryRow = CType(Me.NewRow,mth_summaryRow)
            Dim columnValuesArray() As Object = New Object() {month_id, tot_trades, num_wins, num_losses, long_trades, short_trades, tot_gl, per_win}
            rowmth_summaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowmth_summaryRow)
            Return rowmth_summaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As mth_summaryDataTable = CType(MyBase.Clone,mth_summaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New mth_summaryDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnmonth_id = MyBase.Columns("month_id")
            Me.columntot_trades = MyBase.Columns("tot_trades")
            Me.columnnum_wins = MyBase.Columns("num_wins")
            Me.columnnum_losses = MyBase.Columns("num_losses")
            Me.columnlong_trades = MyBase.Columns("long_trades")
            Me.columnshort_trades = MyBase.Columns("short_trades")
            Me.columntot_gl = MyBase.Columns("tot_gl")
            Me.columnper_win = MyBase.Columns("per_win")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnmonth_id = New Global.System.Data.DataColumn("month_id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmonth_id)
            Me.columntot_trades = New Global.System.Data.DataColumn("tot_trades", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_trades)
            Me.columnnum_wins = New Global.System.Data.DataColumn("num_wins", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnum_wins)
            Me.columnnum_losses = New Global.System.Data.DataColumn("num_losses", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnum_losses)
            Me.columnlong_trades = New Global.System.Data.DataColumn("long_trades", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlong_trades)
            Me.columnshort_trades = New Global.System.Data.DataColumn("short_trades", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshort_trades)
            Me.columntot_gl = New Global.System.Data.DataColumn("tot_gl", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_gl)
            Me.columnper_win = New Global.System.Data.DataColumn("per_win", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnper_win)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newmth_summaryRow() As mth_summaryRow
            Return CType(Me.NewRow,mth_summaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New mth_summaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(mth_summaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.mth_summaryRowChangedEvent) Is Nothing) Then
                RaiseEvent mth_summaryRowChanged(Me, New mth_summaryRowChangeEvent(CType(e.Row,mth_summaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.mth_summaryRowChangingEvent) Is Nothing) Then
                RaiseEvent mth_summaryRowChanging(Me, New mth_summaryRowChangeEvent(CType(e.Row,mth_summaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.mth_summaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent mth_summaryRowDeleted(Me, New mth_summaryRowChangeEvent(CType(e.Row,mth_summaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.mth_summaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent mth_summaryRowDeleting(Me, New mth_summaryRowChangeEvent(CType(e.Row,mth_summaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removemth_summaryRow(ByVal row As mth_summaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "mth_summaryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Wash_matchedDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnseq_num As Global.System.Data.DataColumn
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnShares As Global.System.Data.DataColumn
        
        Private columnCost_Basis As Global.System.Data.DataColumn
        
        Private columnSale_Proceeds As Global.System.Data.DataColumn
        
        Private columnDate_Aquired As Global.System.Data.DataColumn
        
        Private columnDate_Sold As Global.System.Data.DataColumn
        
        Private columnGain_or_Loss As Global.System.Data.DataColumn
        
        Private columnAction As Global.System.Data.DataColumn
        
        Private columnIs_Option As Global.System.Data.DataColumn
        
        Private columnis_wash As Global.System.Data.DataColumn
        
        Private columnis_washed As Global.System.Data.DataColumn
        
        Private columnWash_Cost_Basis As Global.System.Data.DataColumn
        
        Private columnWash_year As Global.System.Data.DataColumn
        
        Private columnWash_tax_year As Global.System.Data.DataColumn
        
        Private columnreal_sym As Global.System.Data.DataColumn
        
        Private columnLT_Gain_or_Loss As Global.System.Data.DataColumn
        
        Private columnWash_month As Global.System.Data.DataColumn
        
        Private columnWash_tax_month As Global.System.Data.DataColumn
        
        Private columnPort_name As Global.System.Data.DataColumn
        
        Private columndays_held As Global.System.Data.DataColumn
        
        Private columnhowmany_washed As Global.System.Data.DataColumn
        
        Private columnis_expired As Global.System.Data.DataColumn
        
        Private columnwash_sym As Global.System.Data.DataColumn
        
        Private columnWash_shifted As Global.System.Data.DataColumn
        
        Private columnWash_adj_amount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Wash_matched"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seq_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseq_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SharesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cost_BasisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Basis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sale_ProceedsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSale_Proceeds
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Date_AquiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate_Aquired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Date_SoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate_Sold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gain_or_LossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGain_or_Loss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Is_OptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIs_Option
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_washColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_wash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_washedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_washed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_Cost_BasisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_Cost_Basis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_yearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_year
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_tax_yearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_tax_year
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property real_symColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_sym
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LT_Gain_or_LossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_Gain_or_Loss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_monthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_month
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_tax_monthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_tax_month
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Port_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPort_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property days_heldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndays_held
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property howmany_washedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhowmany_washed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property is_expiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_expired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property wash_symColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwash_sym
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_shiftedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_shifted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_adj_amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_adj_amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Wash_matchedRow
            Get
                Return CType(Me.Rows(index),Wash_matchedRow)
            End Get
        End Property
        
        Public Event Wash_matchedRowChanging As Wash_matchedRowChangeEventHandler
        
        Public Event Wash_matchedRowChanged As Wash_matchedRowChangeEventHandler
        
        Public Event Wash_matchedRowDeleting As Wash_matchedRowChangeEventHandler
        
        Public Event Wash_matchedRowDeleted As Wash_matchedRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWash_matchedRow(ByVal row As Wash_matchedRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWash_matchedRow(ByVal seq_num As Integer, ByVal Symbol As String, ByVal Shares As Double, ByVal Cost_Basis As Decimal, ByVal Sale_Proceeds As Decimal, ByVal Date_Aquired As Date, ByVal Date_Sold As Date, ByVal Gain_or_Loss As Decimal, ByVal Action As String, ByVal Is_Option As Integer, ByVal is_wash As Short, ByVal is_washed As Short, ByVal Wash_Cost_Basis As Decimal, ByVal Wash_year As String, ByVal Wash_tax_year As String, ByVal real_sym As String, ByVal LT_Gain_or_Loss As Decimal, ByVal Wash_month As String, ByVal Wash_tax_month As String, ByVal Port_name As String, ByVal days_held As Integer, ByVal howmany_washed As Decimal, ByVal is_expired As Short, ByVal wash_sym As String, ByVal Wash_shifted As Integer, ByVal Wash_adj_amount As Decimal) As Wash_matchedRow
            Dim rowWash_matchedRow As Wash_matchedRow = CType(Me.NewRow,Wash_matchedRow)
            Dim columnValuesArray() As Object = New Object() {seq_num, Symbol, Shares, Cost_Basis, Sale_Proceeds, Date_Aquired, Date_Sold, Gain_or_Loss, Action, Is_Option, is_wash, is_washed, Wash_Cost_Basis, Wash_year, Wash_tax_year, real_sym, LT_Gain_or_Loss, Wash_month, Wash_tax_month, Port_name, days_held, howmany_washed, is_expired, wash_sym, Wash_shifted, Wash_adj_amount}
            rowWash_matchedRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWash_matchedRow)
            Return rowWash_matchedRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Wash_matchedDataTable = CType(MyBase.Clone,Wash_matchedDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Wash_matchedDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnseq_num = MyBase.Columns("seq_num")
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnShares = MyBase.Columns("Shares")
            Me.columnCost_Basis = MyBase.Columns("Cost_Basis")
            Me.columnSale_Proceeds = MyBase.Columns("Sale_Proceeds")
            Me.columnDate_Aquired = MyBase.Columns("Date_Aquired")
            Me.columnDate_Sold = MyBase.Columns("Date_Sold")
            Me.columnGain_or_Loss = MyBase.Columns("Gain_or_Loss")
            Me.columnAction = MyBase.Columns("Action")
            Me.columnIs_Option = MyBase.Columns("Is_Option")
            Me.columnis_wash = MyBase.Columns("is_wash")
            Me.columnis_washed = MyBase.Columns("is_washed")
            Me.columnWash_Cost_Basis = MyBase.Columns("Wash_Cost_Basis")
            Me.columnWash_year = MyBase.Columns("Wash_year")
            Me.columnWash_tax_year = MyBase.Columns("Wash_tax_year")
            Me.columnreal_sym = MyBase.Columns("real_sym")
            Me.columnLT_Gain_or_Loss = MyBase.Columns("LT_Gain_or_Loss")
            Me.columnWash_month = MyBase.Columns("Wash_month")
            Me.columnWash_tax_month = MyBase.Columns("Wash_tax_month")
            Me.columnPort_name = MyBase.Columns("Port_name")
            Me.columndays_held = MyBase.Columns("days_held")
            Me.columnhowmany_washed = MyBase.Columns("howmany_washed")
            Me.columnis_expired = MyBase.Columns("is_expired")
            Me.columnwash_sym = MyBase.Columns("Wash_sym")
            Me.columnWash_shifted = MyBase.Columns("Wash_shifted")
            Me.columnWash_adj_amount = MyBase.Columns("Wash_adj_amount")
        End Sub
        
    End Class
    
End Class
