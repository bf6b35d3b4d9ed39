' Small stand-in for the Krypton toolkit, written for this program: the simple controls. Each is
' its Windows Forms counterpart with the Krypton members the forms set; styles are kept, not drawn.

Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonForm
        Inherits Form
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property StateCommon As New PaletteContent
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public Property LabelStyle As LabelStyle
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
            Values = New ButtonValues(Me)
        End Sub

        Public ReadOnly Property Values As ButtonValues
        Public Property ButtonStyle As ButtonStyle
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateNormal As New PaletteTriple
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public Property LabelStyle As LabelStyle
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property StateCommon As New PaletteContent
    End Class

    ''' <summary>A toggle button; a KryptonCheckSet makes a group of them one choice.</summary>
    Public Class KryptonCheckButton
        Inherits CheckBox

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            TextImageRelation = TextImageRelation.ImageBeforeText
            Values = New ButtonValues(Me)
        End Sub

        Public ReadOnly Property Values As ButtonValues
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
    End Class

    Public Class KryptonRichTextBox
        Inherits RichTextBox
    End Class

    Public Class KryptonDataGridView
        Inherits DataGridView

        Public ReadOnly Property GridStyles As New DataGridViewStyles
        Public ReadOnly Property StateCommon As New PaletteDataGridView
        Public Property Palette As KryptonPalette
        Public Property PaletteMode As PaletteMode

        ''' <summary>The grid's columns; a name finds its column whatever its case, as on .NET.</summary>
        Public Shadows ReadOnly Property Columns As KryptonDataGridViewColumns
            Get
                Return New KryptonDataGridViewColumns(MyBase.Columns)
            End Get
        End Property

        ''' <summary>
        ''' The bound list. While binding (here, on a new binding context, and when its window is made), Mono
        ''' gives each new column's cells to every row but the new-row line and then sizes the columns over all
        ''' rows, which throws when they size to their cells (AllCells); they are sized once the binding is
        ''' done instead, as .NET does.
        ''' </summary>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(ByVal value As Object)
                SizedAfterBinding(Sub() MyBase.DataSource = value)
            End Set
        End Property

        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            SizedAfterBinding(Sub() MyBase.OnBindingContextChanged(e))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            SizedAfterBinding(Sub() MyBase.OnHandleCreated(e))
        End Sub

        ''' <summary>
        ''' Mono begins a new row in the bound list as soon as the current cell reaches the new-row line
        ''' (.NET waits for the first key), and when the grid is bound anew from there it keeps that row
        ''' pending and makes no new-row line again; a new binding leaves such a row behind, if nothing
        ''' was typed in it.
        ''' </summary>
        Private Shared ReadOnly newRowEditing As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Private Sub SizedAfterBinding(ByVal bind As Action)
            If newRowEditing IsNot Nothing AndAlso Not IsCurrentCellInEditMode Then
                newRowEditing.SetValue(Me, False)
            End If
            added = Nothing
            Dim mode As DataGridViewAutoSizeColumnsMode = AutoSizeColumnsMode
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Try
                bind()
            Finally
                AutoSizeColumnsMode = mode
            End Try
        End Sub

        ''' <summary>
        ''' The new-row line of a bound grid, as on .NET: reaching it begins a new item in the list and raises
        ''' DefaultValuesNeeded; the row is then edited cell by cell, and leaving it (or the grid) adds the item,
        ''' or drops it if nothing was typed in. Mono's own handling (which never raises DefaultValuesNeeded)
        ''' takes the first edited cell for the end of the row, moves on to a fresh new-row line and loses its
        ''' place among the rows, or throws.
        ''' </summary>
        Private added As DataGridViewRow
        Private defaults As String()

        Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
            If newRowEditing Is Nothing OrElse DataSource Is Nothing Then
                MyBase.OnUserAddedRow(e)
                Return
            End If
            Dim manager As CurrencyManager = CType(BindingContext(DataSource, DataMember), CurrencyManager)
            Dim col As Integer = Math.Max(CurrentCellAddress.X, 0)
            Dim item As Object = CType(manager.List, IBindingList).AddNew()
            manager.Refresh()
            ' the new row is the last one while DefaultValuesNeeded runs, as on .NET; the new-row line follows it
            MyBase.SetCurrentCellAddressCore(-1, -1, False, False, False)
            GetType(DataGridView).GetMethod("RemoveEditingRow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Me, Nothing)
            added = Rows(manager.List.IndexOf(item))
            OnDefaultValuesNeeded(New DataGridViewRowEventArgs(added))
            defaults = ItemValues(added)
            GetType(DataGridView).GetMethod("PrepareEditingRow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Me, {False, False})
            MyBase.SetCurrentCellAddressCore(col, added.Index, True, False, False)
        End Sub

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            ' a cell left as it was ends its edit without handing the editor's text back, as on .NET (Mono hands
            ' it back, also while it builds its rows anew in the middle of a change of the list, text now stale)
            Dim editor As IDataGridViewEditingControl = TryCast(EditingControl, IDataGridViewEditingControl)
            If editor IsNot Nothing AndAlso Not editor.EditingControlValueChanged AndAlso CurrentCellAddress.Y <> NewRowIndex Then CancelEdit()
            If DataSource IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso rowIndex >= 0 AndAlso rowIndex <> CurrentCellAddress.Y Then
                ' the row left is ended first: a sorted list may move its item, and Mono, which ends it in the
                ' middle of the move, then builds its rows anew under it
                Dim target As Object = Rows(rowIndex).DataBoundItem
                If added IsNot Nothing AndAlso CurrentCell.OwningRow Is added Then
                    If Not EndAdded() Then Return False
                Else
                    If Not EndEdit() Then Return False
                    CType(BindingContext(DataSource, DataMember), CurrencyManager).EndCurrentEdit()
                End If
                rowIndex = If(target Is Nothing, Rows.Count - 1, BoundList().IndexOf(target))
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If added IsNot Nothing Then
                Dim col As Integer = CurrentCellAddress.X
                Dim item As Object = added.DataBoundItem
                If EndAdded() AndAlso col >= 0 Then
                    Dim index As Integer = BoundList().IndexOf(item)
                    MyBase.SetCurrentCellAddressCore(col, If(index >= 0, index, Rows.Count - 1), True, False, False)
                End If
            End If
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>Ends the new row's edit and adds its item, or drops it if it holds only its default values.</summary>
        Private Function EndAdded() As Boolean
            If Not EndEdit() Then Return False
            Dim item As IEditableObject = CType(added.DataBoundItem, IEditableObject)
            Dim typed As Boolean = Not ItemValues(added).SequenceEqual(defaults)
            added = Nothing
            MyBase.SetCurrentCellAddressCore(-1, -1, False, False, False)
            If typed Then item.EndEdit() Else item.CancelEdit()
            CType(BindingContext(DataSource, DataMember), CurrencyManager).Refresh()
            Return True
        End Function

        Private Function BoundList() As IList
            Return CType(BindingContext(DataSource, DataMember), CurrencyManager).List
        End Function

        ''' <summary>The values of a row's item (Mono's cells show what DefaultValuesNeeded gave them only once the row is ended).</summary>
        Private Shared Function ItemValues(ByVal row As DataGridViewRow) As String()
            Return TypeDescriptor.GetProperties(row.DataBoundItem).Cast(Of PropertyDescriptor)().Select(Function(p) Convert.ToString(p.GetValue(row.DataBoundItem))).ToArray()
        End Function

        ''' <summary>
        ''' The number of cells in the given states. A cell of a selected row counts as selected, as on .NET
        ''' (Mono counts only the cells selected themselves, so none under FullRowSelect).
        ''' </summary>
        Public Shadows Function GetCellCount(ByVal includeFilter As DataGridViewElementStates) As Integer
            Return Rows.Cast(Of DataGridViewRow)().Sum(Function(r) r.Cells.Cast(Of DataGridViewCell)().Count(Function(c) ((c.State Or If(c.Selected, DataGridViewElementStates.Selected, DataGridViewElementStates.None)) And includeFilter) = includeFilter))
        End Function

        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New KryptonDataGridViewRows(Me)
        End Function
    End Class

    ''' <summary>
    ''' The rows of a KryptonDataGridView. Removing a row of a bound grid deletes its item from the bound list,
    ''' as on .NET; Mono removes the grid's row only, and the item comes back with the next binding.
    ''' </summary>
    Public Class KryptonDataGridViewRows
        Inherits DataGridViewRowCollection

        Public Sub New(ByVal grid As DataGridView)
            MyBase.New(grid)
        End Sub

        Public Overrides Sub Remove(ByVal dataGridViewRow As DataGridViewRow)
            If DataGridView.DataSource Is Nothing OrElse dataGridViewRow.IsNewRow Then
                MyBase.Remove(dataGridViewRow)
            Else
                RemoveAt(dataGridViewRow.Index)
            End If
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Dim grid As DataGridView = DataGridView
            If grid.DataSource Is Nothing Then
                MyBase.RemoveAt(index)
                Return
            End If
            ' the current cell leaves the row first, and comes back to the row that takes its place
            ' (Mono would leave it on a row number that is gone)
            Dim col As Integer = If(grid.CurrentCellAddress.Y = index, grid.CurrentCellAddress.X, -1)
            If col >= 0 Then grid.CurrentCell = Nothing
            CType(grid.BindingContext(grid.DataSource, grid.DataMember), CurrencyManager).RemoveAt(index)
            If col >= 0 Then grid.CurrentCell = grid(col, Math.Min(index, grid.Rows.Count - 1))
        End Sub
    End Class

    ''' <summary>
    ''' The columns of a KryptonDataGridView. Mono's collection finds a name only in its exact case, where
    ''' .NET's ignores case; the forms name columns in either.
    ''' </summary>
    Public Class KryptonDataGridViewColumns
        Implements IEnumerable

        Private ReadOnly cols As DataGridViewColumnCollection

        Public Sub New(ByVal cols As DataGridViewColumnCollection)
            Me.cols = cols
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As DataGridViewColumn
            Get
                Return cols(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As DataGridViewColumn
            Get
                Return cols.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return cols.Count
            End Get
        End Property

        Public Sub AddRange(ByVal ParamArray columns As DataGridViewColumn())
            cols.AddRange(columns)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return cols.GetEnumerator()
        End Function
    End Class

    Public Class DataGridViewStyles
        Public Style As DataGridViewStyle
        Public StyleBackground As PaletteBackStyle
        Public StyleColumn, StyleDataCells, StyleRow As GridStyle
    End Class

End Namespace
