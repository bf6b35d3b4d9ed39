' Declares the controls and private state of a Krypton-styled main window: navigators with their
' pages, labels, text boxes, combo boxes, check boxes, radio buttons, buttons, split containers,
' tool strip panels, menu items, a date picker, a data grid with grid columns, and controls of the
' AxOneWayX and AxOneWaySerialX types. Every control field is declared Friend WithEvents, so any
' handler in Form1 written with a Handles clause follows whichever object the field currently
' holds. Below the controls sit a few Private fields that keep form state between events. None of
' these fields is initialized in its declaration, so each starts at its type's default (Nothing, 0
' or False) until code on the form assigns it.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.threading
Imports OneWayX
Imports System.Transactions
Imports ST2008_1.closeTrades
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Holds an IContainer, the Windows Forms type for grouping components so they can be tracked
    ''' and disposed as one unit. It is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these control fields reachable from any code in the same assembly, not only
    ''' from Form1. Because each one is WithEvents, assigning a different control to a field
    ''' detaches its Handles-clause handlers from the old control and attaches them to the new one.
    ''' Setting a field to Nothing leaves those handlers attached to no control.
    ''' </summary>
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents KryptonPage8 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents acctnav As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KryptonPage6 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage7 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents binfoComboBox As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonTextBox9 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox4 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox5 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox6 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox7 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox8 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PortCombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeACopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonLinkLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Leftnav As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KryptonPage9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage10 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonRadioButton1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonSplitContainer5 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonLabel18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btypecombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel21 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox10 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel23 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel22 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox12 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonTextBox11 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel24 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents KryptonLabel25 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel27 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OptionExerciseAssignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonSplitContainer18 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonButton42 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton41 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonCheckBox4 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabel94 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetLicenseKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonLabel97 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonCheckBox5 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ConvertShortToLongOrShortToLongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveTradesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optonlyCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents stkonlyCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckSet3 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents KryptonComboBox7 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonCheckBox6 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabel98 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CloseThisTradeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonCheckBox7 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents impnav2 As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents Filepage As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents Onlinepage As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents fimport1 As ComponentFactory.Krypton.Navigator.KryptonPage
    ''' <summary>
    ''' KryptonDataGridView is the Krypton toolkit's styled form of the DataGridView. The column
    ''' fields declared near it are standard Windows Forms DataGridView column types, and the two
    ''' DataGridViewComboBoxColumn fields give cells that pick a value from a drop-down list.
    ''' </summary>
    Friend WithEvents mapgrid2 As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents detectper As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel99 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents AxOneWay2 As AxOneWayX.AxOneWay
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents AxOneWaySerial1 As AxOneWaySerialX.AxOneWaySerial
    Friend WithEvents KryptonLabel100 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents combo8949 As ComponentFactory.Krypton.Toolkit.KryptonComboBox

    ''' <summary>
    ''' This field has type OFX and nothing in its declaration creates an instance, so it stays
    ''' Nothing until code assigns it. Calling a member on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private myconn As OFX
    ''' <summary>
    ''' Dim at class level declares a Private field, so this field and the Dim fields after it are
    ''' exactly as visible as myconn. curr_state starts at 0, and its declaration gives no meaning
    ''' to any other value it may take.
    ''' </summary>
    Dim curr_state As Integer
    ''' <summary>
    ''' combodt starts as Nothing. Because it is a field and not a local, a DataTable stored here
    ''' stays reachable across event handlers for as long as this form instance lives.
    ''' </summary>
    Dim combodt As DataTable
    ''' <summary>
    ''' tds and pds are two independent DataSet fields, both Nothing at start. Assigning a DataSet
    ''' to one leaves the other unchanged, so each must be set before its own use.
    ''' </summary>
    Dim tds As DataSet
    Dim pds As DataSet
    ''' <summary>
    ''' tradenav_Click_flag starts False. As a field, any value set during one event is still there
    ''' when later events run on the same form instance, which lets separate handlers share it.
    ''' </summary>
    Dim tradenav_Click_flag As Boolean
    ''' <summary>
    ''' Iam_loaded also starts False, so any test of it that runs before code on the form sets it
    ''' reads False.
    ''' </summary>
    Dim Iam_loaded As Boolean
    ' Store the path to My Documents.
    ' Store the path and file name.
    ''' <summary>
    ''' Starts False and stays False until code on this form sets it.
    ''' </summary>
    Private isthere_expired_opt As Boolean

End Class
