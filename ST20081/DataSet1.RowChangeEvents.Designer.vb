Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Matched2RowChangeEvent
        Inherits Global.System.EventArgs
        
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
    Public Class mth_matchedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As mth_matchedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As mth_matchedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As mth_matchedRow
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
    Public Class mth_summaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As mth_summaryRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As mth_summaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As mth_summaryRow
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
    Public Class Wash_matchedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Wash_matchedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Wash_matchedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Wash_matchedRow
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
    Public Class UnrealizedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UnrealizedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UnrealizedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UnrealizedRow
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
    '''Represents the method that handles the RowChanged events of the DataSet1.Matched1DataTable.
    '''</summary>
    Public Delegate Sub Matched1RowChangeEventHandler(ByVal sender As Object, ByVal e As Matched1RowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.Matched2DataTable.
    '''</summary>
    Public Delegate Sub Matched2RowChangeEventHandler(ByVal sender As Object, ByVal e As Matched2RowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.MatchedDataTable.
    '''</summary>
    Public Delegate Sub MatchedRowChangeEventHandler(ByVal sender As Object, ByVal e As MatchedRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.PortfolioDataTable.
    '''</summary>
    Public Delegate Sub PortfolioRowChangeEventHandler(ByVal sender As Object, ByVal e As PortfolioRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.TransDataTable.
    '''</summary>
    Public Delegate Sub TransRowChangeEventHandler(ByVal sender As Object, ByVal e As TransRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.UnrealizedDataTable.
    '''</summary>
    Public Delegate Sub UnrealizedRowChangeEventHandler(ByVal sender As Object, ByVal e As UnrealizedRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.Wash_matchedDataTable.
    '''</summary>
    Public Delegate Sub Wash_matchedRowChangeEventHandler(ByVal sender As Object, ByVal e As Wash_matchedRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.mth_matchedDataTable.
    '''</summary>
    Public Delegate Sub mth_matchedRowChangeEventHandler(ByVal sender As Object, ByVal e As mth_matchedRowChangeEvent)
    
    '''<summary>
    '''Represents the method that handles the RowChanged events of the DataSet1.mth_summaryDataTable.
    '''</summary>
    Public Delegate Sub mth_summaryRowChangeEventHandler(ByVal sender As Object, ByVal e As mth_summaryRowChangeEvent)
    
End Class
