Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableMatched As MatchedDataTable
    
    Private tablePortfolio As PortfolioDataTable
    
    Private tableTrans As TransDataTable
    
    Private tableMatched1 As Matched1DataTable
    
    Private tableMatched2 As Matched2DataTable
    
    Private tablemth_matched As mth_matchedDataTable
    
    Private tablemth_summary As mth_summaryDataTable
    
    Private tableWash_matched As Wash_matchedDataTable
    
    Private tableUnrealized As UnrealizedDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Matched")) Is Nothing) Then
                MyBase.Tables.Add(New MatchedDataTable(ds.Tables("Matched")))
            End If
            If (Not (ds.Tables("Portfolio")) Is Nothing) Then
                MyBase.Tables.Add(New PortfolioDataTable(ds.Tables("Portfolio")))
            End If
            If (Not (ds.Tables("Trans")) Is Nothing) Then
                MyBase.Tables.Add(New TransDataTable(ds.Tables("Trans")))
            End If
            If (Not (ds.Tables("Matched1")) Is Nothing) Then
                MyBase.Tables.Add(New Matched1DataTable(ds.Tables("Matched1")))
            End If
            If (Not (ds.Tables("Matched2")) Is Nothing) Then
                MyBase.Tables.Add(New Matched2DataTable(ds.Tables("Matched2")))
            End If
            If (Not (ds.Tables("mth_matched")) Is Nothing) Then
                MyBase.Tables.Add(New mth_matchedDataTable(ds.Tables("mth_matched")))
            End If
            If (Not (ds.Tables("mth_summary")) Is Nothing) Then
                MyBase.Tables.Add(New mth_summaryDataTable(ds.Tables("mth_summary")))
            End If
            If (Not (ds.Tables("Wash_matched")) Is Nothing) Then
                MyBase.Tables.Add(New Wash_matchedDataTable(ds.Tables("Wash_matched")))
            End If
            If (Not (ds.Tables("Unrealized")) Is Nothing) Then
                MyBase.Tables.Add(New UnrealizedDataTable(ds.Tables("Unrealized")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Matched() As MatchedDataTable
        Get
            Return Me.tableMatched
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Portfolio() As PortfolioDataTable
        Get
            Return Me.tablePortfolio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Trans() As TransDataTable
        Get
            Return Me.tableTrans
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Matched1() As Matched1DataTable
        Get
            Return Me.tableMatched1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Matched2() As Matched2DataTable
        Get
            Return Me.tableMatched2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mth_matched() As mth_matchedDataTable
        Get
            Return Me.tablemth_matched
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mth_summary() As mth_summaryDataTable
        Get
            Return Me.tablemth_summary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Wash_matched() As Wash_matchedDataTable
        Get
            Return Me.tableWash_matched
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Unrealized() As UnrealizedDataTable
        Get
            Return Me.tableUnrealized
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        Call cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Matched")) Is Nothing) Then
                MyBase.Tables.Add(New MatchedDataTable(ds.Tables("Matched")))
            End If
            If (Not (ds.Tables("Portfolio")) Is Nothing) Then
                MyBase.Tables.Add(New PortfolioDataTable(ds.Tables("Portfolio")))
            End If
            If (Not (ds.Tables("Trans")) Is Nothing) Then
                MyBase.Tables.Add(New TransDataTable(ds.Tables("Trans")))
            End If
            If (Not (ds.Tables("Matched1")) Is Nothing) Then
                MyBase.Tables.Add(New Matched1DataTable(ds.Tables("Matched1")))
            End If
            If (Not (ds.Tables("Matched2")) Is Nothing) Then
                MyBase.Tables.Add(New Matched2DataTable(ds.Tables("Matched2")))
            End If
            If (Not (ds.Tables("mth_matched")) Is Nothing) Then
                MyBase.Tables.Add(New mth_matchedDataTable(ds.Tables("mth_matched")))
            End If
            If (Not (ds.Tables("mth_summary")) Is Nothing) Then
                MyBase.Tables.Add(New mth_summaryDataTable(ds.Tables("mth_summary")))
            End If
            If (Not (ds.Tables("Wash_matched")) Is Nothing) Then
                MyBase.Tables.Add(New Wash_matchedDataTable(ds.Tables("Wash_matched")))
            End If
            If (Not (ds.Tables("Unrealized")) Is Nothing) Then
                MyBase.Tables.Add(New UnrealizedDataTable(ds.Tables("Unrealized")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableMatched = CType(MyBase.Tables("Matched"),MatchedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMatched) Is Nothing) Then
                Me.tableMatched.InitVars
            End If
        End If
        Me.tablePortfolio = CType(MyBase.Tables("Portfolio"),PortfolioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePortfolio) Is Nothing) Then
                Me.tablePortfolio.InitVars
            End If
        End If
        Me.tableTrans = CType(MyBase.Tables("Trans"),TransDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrans) Is Nothing) Then
                Me.tableTrans.InitVars
            End If
        End If
        Me.tableMatched1 = CType(MyBase.Tables("Matched1"),Matched1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableMatched1) Is Nothing) Then
                Me.tableMatched1.InitVars
            End If
        End If
        Me.tableMatched2 = CType(MyBase.Tables("Matched2"),Matched2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableMatched2) Is Nothing) Then
                Me.tableMatched2.InitVars
            End If
        End If
        Me.tablemth_matched = CType(MyBase.Tables("mth_matched"),mth_matchedDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemth_matched) Is Nothing) Then
                Me.tablemth_matched.InitVars
            End If
        End If
        Me.tablemth_summary = CType(MyBase.Tables("mth_summary"),mth_summaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemth_summary) Is Nothing) Then
                Me.tablemth_summary.InitVars
            End If
        End If
        Me.tableWash_matched = CType(MyBase.Tables("Wash_matched"),Wash_matchedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWash_matched) Is Nothing) Then
                Me.tableWash_matched.InitVars
            End If
        End If
        Me.tableUnrealized = CType(MyBase.Tables("Unrealized"),UnrealizedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnrealized) Is Nothing) Then
                Me.tableUnrealized.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMatched = New MatchedDataTable()
        MyBase.Tables.Add(Me.tableMatched)
        Me.tablePortfolio = New PortfolioDataTable()
        MyBase.Tables.Add(Me.tablePortfolio)
        Me.tableTrans = New TransDataTable()
        MyBase.Tables.Add(Me.tableTrans)
        Me.tableMatched1 = New Matched1DataTable()
        MyBase.Tables.Add(Me.tableMatched1)
        Me.tableMatched2 = New Matched2DataTable()
        MyBase.Tables.Add(Me.tableMatched2)
        Me.tablemth_matched = New mth_matchedDataTable()
        MyBase.Tables.Add(Me.tablemth_matched)
        Me.tablemth_summary = New mth_summaryDataTable()
        MyBase.Tables.Add(Me.tablemth_summary)
        Me.tableWash_matched = New Wash_matchedDataTable()
        MyBase.Tables.Add(Me.tableWash_matched)
        Me.tableUnrealized = New UnrealizedDataTable()
        MyBase.Tables.Add(Me.tableUnrealized)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMatched() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePortfolio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrans() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMatched1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMatched2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializemth_matched() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializemth_summary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWash_matched() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUnrealized() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MatchedDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnShares As Global.System.Data.DataColumn
        
        Private columnDate_Aquired As Global.System.Data.DataColumn
        
        Private columnDate_Sold As Global.System.Data.DataColumn
        
        Private columnSale_Proceeds As Global.System.Data.DataColumn
        
        Private columnCost_Basis As Global.System.Data.DataColumn
        
        Private columnGain_or_Loss As Global.System.Data.DataColumn
        
        Private columnPort_name As Global.System.Data.DataColumn
        
        Private columndays_held As Global.System.Data.DataColumn
        
        Private columnLT_Gain_or_Loss As Global.System.Data.DataColumn
        
        Private columnWash_year As Global.System.Data.DataColumn
        
        Private columnAction As Global.System.Data.DataColumn
        
        Private columnis_expired As Global.System.Data.DataColumn
        
        Private columnwash_sym As Global.System.Data.DataColumn
        
        Private columnis_option As Global.System.Data.DataColumn
        
        Private columnWash_shifted As Global.System.Data.DataColumn
        
        Private columnWash_adj_amount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Matched"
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
        Public ReadOnly Property LT_Gain_or_LossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLT_Gain_or_Loss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Wash_yearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWash_year
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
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
        Public ReadOnly Property is_optionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnis_option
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MatchedRow
            Get
                Return CType(Me.Rows(index),MatchedRow)
            End Get
        End Property
        
        Public Event MatchedRowChanging As MatchedRowChangeEventHandler
        
        Public Event MatchedRowChanged As MatchedRowChangeEventHandler
        
        Public Event MatchedRowDeleting As MatchedRowChangeEventHandler
        
        Public Event MatchedRowDeleted As MatchedRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMatchedRow(ByVal row As MatchedRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMatchedRow( _
                    ByVal Symbol As String,  _
                    ByVal Shares As Double,  _
                    ByVal Date_Aquired As Date,  _
                    ByVal Date_Sold As Date,  _
                    ByVal Sale_Proceeds As Decimal,  _
                    ByVal Cost_Basis As Decimal,  _
                    ByVal Gain_or_Loss As Decimal,  _
                    ByVal Port_name As String,  _
                    ByVal days_held As Integer,  _
                    ByVal LT_Gain_or_Loss As Decimal,  _
                    ByVal Wash_year As String,  _
                    ByVal Action As String,  _
                    ByVal is_expired As Integer,  _
                    ByVal wash_sym As String,  _
                    ByVal is_option As Integer,  _
                    ByVal Wash_shifted As String,  _
                    ByVal Wash_adj_amount As Decimal) As MatchedRow
            Dim rowMatchedRow As MatchedRow = CType(Me.NewRow,MatchedRow)
            Dim columnValuesArray() As Object = New Object() {Symbol, Shares, Date_Aquired, Date_Sold, Sale_Proceeds, Cost_Basis, Gain_or_Loss, Port_name, days_held, LT_Gain_or_Loss, Wash_year, Action, is_expired, wash_sym, is_option, Wash_shifted, Wash_adj_amount}
            rowMatchedRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMatchedRow)
            Return rowMatchedRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MatchedDataTable = CType(MyBase.Clone,MatchedDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MatchedDataTable()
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
            Me.columnPort_name = MyBase.Columns("Port_name")
            Me.columndays_held = MyBase.Columns("days_held")
            Me.columnLT_Gain_or_Loss = MyBase.Columns("LT_Gain_or_Loss")
            Me.columnWash_year = MyBase.Columns("Wash_year")
            Me.columnAction = MyBase.Columns("Action")
            Me.columnis_expired = MyBase.Columns("is_expired")
            Me.columnwash_sym = MyBase.Columns("wash_sym")
            Me.columnis_option = MyBase.Columns("is_option")
            Me.columnWash_shifted = MyBase.Columns("Wash_shifted")
            Me.columnWash_adj_amount = MyBase.Columns("Wash_adj_amount")
        End Sub
        
    End Class
    
End Class
