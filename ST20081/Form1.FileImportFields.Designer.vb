Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents split4 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents mapgrid As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents transgrid As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ftypecombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TradenumDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TdateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SymbolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents helptext As System.Windows.Forms.TextBox
    Friend WithEvents impGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KryptonSplitContainer3 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents symcombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents symlabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents tradenav As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents tradenavp1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tradenavp2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tradenavp3 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kryptonPaletteCustom As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents Matchnav As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents matchnavp1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents matchnavp2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents btnreport As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonSplitContainer4 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents matchgrid As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents totgrid As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents reportsgroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents DataSet11 As ST2008_1.DataSet1
    Friend WithEvents btnsetup As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents pButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnsavetrans As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonContextMenu1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents Copy As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents Paste As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents ContextmatchedMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
