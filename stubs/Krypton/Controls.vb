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
            Dim mode As DataGridViewAutoSizeColumnsMode = AutoSizeColumnsMode
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Try
                bind()
            Finally
                AutoSizeColumnsMode = mode
            End Try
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
