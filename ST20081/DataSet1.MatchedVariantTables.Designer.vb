Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TransDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTransRow(ByVal Lot_num As Long, ByVal Symbol As String, ByVal Qty As Double, ByVal Tdate As Date, ByVal action As String, ByVal price As Double, ByVal commision As Double, ByVal port_id As Short, ByVal Fee As Double, ByVal type As Short, ByVal Name As String) As TransRow
            Dim rowTransRow As TransRow = CType(Me.NewRow,TransRow)
            Dim columnValuesArray() As Object = New Object() {Lot_num, Symbol, Qty, Tdate, action, price, commision, port_id, Fee, type, Name}
            rowTransRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTransRow)
            Return rowTransRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TransDataTable = CType(MyBase.Clone,TransDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TransDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLot_num = MyBase.Columns("Lot_num")
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTdate = MyBase.Columns("Tdate")
            Me.columnaction = MyBase.Columns("Action")
            Me.columnprice = MyBase.Columns("Price")
            Me.columncommision = MyBase.Columns("Commision")
            Me.columnport_id = MyBase.Columns("port_id")
            Me.columnFee = MyBase.Columns("Fee")
            Me.columntype = MyBase.Columns("Type")
            Me.columnName = MyBase.Columns("Name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLot_num = New Global.System.Data.DataColumn("Lot_num", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLot_num)
            Me.columnSymbol = New Global.System.Data.DataColumn("Symbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbol)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTdate = New Global.System.Data.DataColumn("Tdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTdate)
            Me.columnaction = New Global.System.Data.DataColumn("Action", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnaction.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "action")
            Me.columnaction.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "actionColumn")
            Me.columnaction.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnaction")
            Me.columnaction.ExtendedProperties.Add("Generator_UserColumnName", "Action")
            MyBase.Columns.Add(Me.columnaction)
            Me.columnprice = New Global.System.Data.DataColumn("Price", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columnprice.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "price")
            Me.columnprice.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "priceColumn")
            Me.columnprice.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnprice")
            Me.columnprice.ExtendedProperties.Add("Generator_UserColumnName", "Price")
            MyBase.Columns.Add(Me.columnprice)
            Me.columncommision = New Global.System.Data.DataColumn("Commision", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columncommision.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "commision")
            Me.columncommision.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "commisionColumn")
            Me.columncommision.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columncommision")
            Me.columncommision.ExtendedProperties.Add("Generator_UserColumnName", "Commision")
            MyBase.Columns.Add(Me.columncommision)
            Me.columnport_id = New Global.System.Data.DataColumn("port_id", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnport_id)
            Me.columnFee = New Global.System.Data.DataColumn("Fee", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFee)
            Me.columntype = New Global.System.Data.DataColumn("Type", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.columntype.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "type")
            Me.columntype.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "typeColumn")
            Me.columntype.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columntype")
            Me.columntype.ExtendedProperties.Add("Generator_UserColumnName", "Type")
            MyBase.Columns.Add(Me.columntype)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnLot_num.Caption = "Seq_num"
            Me.columnQty.Caption = "Shares"
            Me.columnTdate.Caption = "Date_Aquired"
            Me.columnaction.Caption = "Date_Sold"
            Me.columnprice.Caption = "Sale_Proceeds"
            Me.columncommision.Caption = "Gain_or_Loss"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTransRow() As TransRow
            Return CType(Me.NewRow,TransRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TransRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TransRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TransRowChangedEvent) Is Nothing) Then
                RaiseEvent TransRowChanged(Me, New TransRowChangeEvent(CType(e.Row,TransRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TransRowChangingEvent) Is Nothing) Then
                RaiseEvent TransRowChanging(Me, New TransRowChangeEvent(CType(e.Row,TransRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TransRowDeletedEvent) Is Nothing) Then
                RaiseEvent TransRowDeleted(Me, New TransRowChangeEvent(CType(e.Row,TransRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TransRowDeletingEvent) Is Nothing) Then
                RaiseEvent TransRowDeleting(Me, New TransRowChangeEvent(CType(e.Row,TransRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTransRow(ByVal row As TransRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TransDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Matched1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnShares As Global.System.Data.DataColumn
        
        Private columnDate_Aquired As Global.System.Data.DataColumn
        
        Private columnDate_Sold As Global.System.Data.DataColumn
        
        Private columnSale_Proceeds As Global.System.Data.DataColumn
        
        Private columnCost_Basis As Global.System.Data.DataColumn
        
        Private columnGain_or_Loss As Global.System.Data.DataColumn
        
        Private columnPort_id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Matched1"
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
        Public ReadOnly Property Sale_ProceedsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSale_Proceeds
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cost_BasisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Basis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gain_or_LossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGain_or_Loss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Port_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPort_id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Matched1Row
            Get
                Return CType(Me.Rows(index),Matched1Row)
            End Get
        End Property
        
        Public Event Matched1RowChanging As Matched1RowChangeEventHandler
        
        Public Event Matched1RowChanged As Matched1RowChangeEventHandler
        
        Public Event Matched1RowDeleting As Matched1RowChangeEventHandler
        
        Public Event Matched1RowDeleted As Matched1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMatched1Row(ByVal row As Matched1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMatched1Row(ByVal Symbol As String, ByVal Shares As Double, ByVal Date_Aquired As Date, ByVal Date_Sold As Date, ByVal Sale_Proceeds As Decimal, ByVal Cost_Basis As Decimal, ByVal Gain_or_Loss As Decimal, ByVal Port_id As Short) As Matched1Row
            Dim rowMatched1Row As Matched1Row = CType(Me.NewRow,Matched1Row)
            Dim columnValuesArray() As Object = New Object() {Symbol, Shares, Date_Aquired, Date_Sold, Sale_Proceeds, Cost_Basis, Gain_or_Loss, Port_id}
            rowMatched1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowMatched1Row)
            Return rowMatched1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Matched1DataTable = CType(MyBase.Clone,Matched1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Matched1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnShares = MyBase.Columns("Shares")
            Me.columnDate_Aquired = MyBase.Columns("Date_Aquired")
            Me.columnDate_Sold = MyBase.Columns("Date_Sold")
            Me.columnSale_Proceeds = MyBase.Columns("Sale_Proceeds")
            Me.columnCost_Basis = MyBase.Columns("Cost_Basis")
            Me.columnGain_or_Loss = MyBase.Columns("Gain_or_Loss")
            Me.columnPort_id = MyBase.Columns("Port_id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSymbol = New Global.System.Data.DataColumn("Symbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbol)
            Me.columnShares = New Global.System.Data.DataColumn("Shares", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShares)
            Me.columnDate_Aquired = New Global.System.Data.DataColumn("Date_Aquired", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_Aquired)
            Me.columnDate_Sold = New Global.System.Data.DataColumn("Date_Sold", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_Sold)
            Me.columnSale_Proceeds = New Global.System.Data.DataColumn("Sale_Proceeds", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSale_Proceeds)
            Me.columnCost_Basis = New Global.System.Data.DataColumn("Cost_Basis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Basis)
            Me.columnGain_or_Loss = New Global.System.Data.DataColumn("Gain_or_Loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGain_or_Loss)
            Me.columnPort_id = New Global.System.Data.DataColumn("Port_id", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPort_id)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMatched1Row() As Matched1Row
            Return CType(Me.NewRow,Matched1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Matched1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Matched1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Matched1RowChangedEvent) Is Nothing) Then
                RaiseEvent Matched1RowChanged(Me, New Matched1RowChangeEvent(CType(e.Row,Matched1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Matched1RowChangingEvent) Is Nothing) Then
                RaiseEvent Matched1RowChanging(Me, New Matched1RowChangeEvent(CType(e.Row,Matched1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Matched1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Matched1RowDeleted(Me, New Matched1RowChangeEvent(CType(e.Row,Matched1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Matched1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Matched1RowDeleting(Me, New Matched1RowChangeEvent(CType(e.Row,Matched1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMatched1Row(ByVal row As Matched1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Matched1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Matched2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSeq_num As Global.System.Data.DataColumn
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnShares As Global.System.Data.DataColumn
        
        Private columnDate_Aquired As Global.System.Data.DataColumn
        
        Private columnDate_Sold As Global.System.Data.DataColumn
        
        Private columnSale_Proceeds As Global.System.Data.DataColumn
        
        Private columnCost_Basis As Global.System.Data.DataColumn
        
        Private columnGain_or_Loss As Global.System.Data.DataColumn
        
        Private columnAction As Global.System.Data.DataColumn
        
        Private columnPort_id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Matched2"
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
        Public ReadOnly Property Seq_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeq_num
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
        Public ReadOnly Property Sale_ProceedsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSale_Proceeds
            End Get
        End Property
        
        Public Event Matched2RowChanging As Matched2RowChangeEventHandler
        
        Public Event Matched2RowChanged As Matched2RowChangeEventHandler
        
        Public Event Matched2RowDeleting As Matched2RowChangeEventHandler
        
        Public Event Matched2RowDeleted As Matched2RowChangeEventHandler
        
    End Class
    
End Class
