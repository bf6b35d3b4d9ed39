Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Realized gains and losses")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Realized gains and losses by symbol")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Realized gains and losses with wash")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by month")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by month no wash")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by week")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by quarter")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by date range with wash")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and losses by date range with nowash")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1099 Consolidation Report")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gains and Losses", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Term Form 8949")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short Term Form 8949 with wash")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Long Term Form 8949")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Long Term Form 8949 with wash")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short term schedule D-1")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Short term schedule D-1 with wash")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Long term schedule D-1")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Long term schedule D-1 with wash")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Form 4797 Gains and Losses")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Form 4797 Gains and Losses - Long Term")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Securities Marked-to-Market report")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tax Forms", New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21, TreeNode22})
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generate short term TXF file")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generate short term TXF file with wash")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generate long term TXF file")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generate long term TXF file with wash")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TaxAct CSV Format")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tax Software Files", New System.Windows.Forms.TreeNode() {TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28})
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unrealized Summary")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unrealized Detailed")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unrealized Asof Date")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unrealized with wash")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unrealized Gains and Losses", New System.Windows.Forms.TreeNode() {TreeNode30, TreeNode31, TreeNode32, TreeNode33})
        Dim NewToolStripButton As System.Windows.Forms.ToolStripButton
        Dim OpenToolStripButton As System.Windows.Forms.ToolStripButton
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.btmimport = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btntrans = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnmatch = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.split2 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.Impnav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage1 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage2 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage3 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.btnprev = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnnext = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonSplitContainer2 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.split4 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.mapgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.transgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ftypecombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TradenumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TdateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FeeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SymbolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup(Me.components)
        Me.helptext = New System.Windows.Forms.TextBox()
        Me.impGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KryptonSplitContainer3 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.symcombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.symlabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tradenav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.tradenavp1 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tradenavp2 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.tradenavp3 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.kryptonPaletteCustom = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.Matchnav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.matchnavp1 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.matchnavp2 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.btnreport = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonSplitContainer4 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.matchgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.totgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.reportsgroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DataSet11 = New ST2008_1.DataSet1()
        Me.btnsetup = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.pButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnsavetrans = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu(Me.components)
        Me.Copy = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.Paste = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.ContextmatchedMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.onlineacctComboBox = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox13 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox14 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonComboBox4 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox15 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.onlinebrkComboBox = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox17 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox16 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonSplitContainer6 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.actionCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonPage12 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPalettecust2 = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.impnav1 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.stocks = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.Options = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.symoptcombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonRadioButton6 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton5 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.matchnav1 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage4 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage5 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.matchnavp3 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage13 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLinkLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLinkLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLabel37 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLinkLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonComboBox2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonTextBox19 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox18 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonNavigator1 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage14 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage15 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage16 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage17 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage18 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage20 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.impstep1Nav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage21 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage22 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.Matchnav2 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage23 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage24 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.umstockgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonSplitContainer7 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.optmatchgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.opttotgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonSplitContainer8 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.matchgridall = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.totgridall = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Optiongrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonPage25 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage26 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.rightgroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.leftgroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Leftlist = New System.Windows.Forms.ListBox()
        Me.rightlist = New System.Windows.Forms.ListBox()
        Me.KryptonPage19 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer9 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.tracknav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage27 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer10 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.currGridView_totals = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonPage28 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer11 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.currGridView_wash = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonPage29 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer12 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.allGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.allGridView_tot = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.btnrefresh = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonCheckSet2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.KryptonCheckButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPage11 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonCheckButton5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.marketgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonButton14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.taxComboBox = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel40 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.taxTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton15 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonTextBox20 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel41 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel42 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.tradesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonPage30 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage31 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel43 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.StyleComboBox = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonComboBox3 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel45 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonSplitContainer13 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonButton16 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.expireoptpage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonButton17 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.optexpiregrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.btnmatched_save = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckButton()
        Me.KryptonContextMenuRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel()
        Me.KryptonContextMenuLinkLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel()
        Me.KryptonComboBox5 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel46 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.currGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.debugpage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.debugtxt = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel39 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonPage35 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer14 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonLabel47 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton19 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton18 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.splitgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonNavigator3 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage36 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage37 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage32 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonButton21 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton20 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonTextBox24 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel51 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox23 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel50 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel53 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox21 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel48 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox22 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel49 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.overview = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.OverviewRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.KryptonButton22 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SetPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonLabel52 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pwdCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonButton23 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RenamePortfolioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConverSTOldPortfoliosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseSimplyTrackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorporateActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonPage33 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel55 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton24 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonTextBox25 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel54 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton25 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel56 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.KryptonPage34 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer15 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonButton26 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.namechangeDataGrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonDataGridView1 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonLabel57 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel60 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel59 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel58 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.umoptgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonPage38 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLinkLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonSplitContainer16 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonComboBox1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel61 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel63 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.recordNav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage39 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel67 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel66 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonRadioButton8 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton7 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonLabel65 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPage40 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.KryptonComboBox6 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonTextBox33 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox32 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox31 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox29 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox28 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox27 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox26 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton27 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton28 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.KryptonTextBox30 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox34 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox35 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox36 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox37 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox38 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox39 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel68 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel69 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonRadioButton9 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton10 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonLabel70 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel71 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel72 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel73 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.KryptonTextBox41 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel76 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel75 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox40 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel74 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox42 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel77 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton31 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton30 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton29 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonTextBox43 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel78 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.KryptonButton32 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton33 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton34 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel79 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonComboBox8 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.KryptonButton35 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel81 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel80 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.shortCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel82 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CombineSameDayTradesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonPage42 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.mtmNavigator = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage43 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonSplitContainer17 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonLabel85 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton37 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.mtmGrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonPage46 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonButton39 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel84 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.mtmyeartxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel83 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLinkLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.MTMReportingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShortSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonPage41 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel86 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton36 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel87 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel88 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonButton38 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Precisiontxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel89 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.schdNametxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.schdnamelbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.schdssntxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.schdssnlbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel90 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AxOneWay1 = New AxOneWayX.AxOneWay()
        Me.ConverST3OldToST3NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonPage44 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.assignopt = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup(Me.components)
        Me.KryptonLabel91 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel92 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel93 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup6 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.assignstock = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonButton40 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonTextBox47 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox46 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel96 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel95 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonComboBox10 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonComboBox9 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.KryptonPage8 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.acctnav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage6 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage7 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.binfoComboBox = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonTextBox9 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox4 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox5 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox6 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox7 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox8 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PortCombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeACopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonLinkLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLinkLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Leftnav = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.KryptonPage9 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonPage10 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonSplitContainer5 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btypecombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox10 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox12 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox11 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.OptionExerciseAssignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonSplitContainer18 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonButton42 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton41 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel94 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetLicenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonLabel97 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ConvertShortToLongOrShortToLongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveTradesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optonlyCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.stkonlyCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonCheckSet3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.KryptonComboBox7 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel98 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CloseThisTradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.impnav2 = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.Filepage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.Onlinepage = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.fimport1 = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.mapgrid2 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.detectper = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel99 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.AxOneWay2 = New AxOneWayX.AxOneWay()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.AxOneWaySerial1 = New AxOneWaySerialX.AxOneWaySerial()
        Me.KryptonLabel100 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.combo8949 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        CType(Me.Leftnav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage9.SuspendLayout()
        CType(Me.KryptonPage10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage10.SuspendLayout()
        CType(Me.KryptonPage12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage12.SuspendLayout()
        CType(Me.split2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.split2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.split2.Panel1.SuspendLayout()
        CType(Me.split2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.split2.Panel2.SuspendLayout()
        Me.split2.SuspendLayout()
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonNavigator1.SuspendLayout()
        CType(Me.KryptonPage20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage20.SuspendLayout()
        CType(Me.KryptonPage14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage14.SuspendLayout()
        CType(Me.acctnav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.acctnav.SuspendLayout()
        CType(Me.KryptonPage6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage6.SuspendLayout()
        CType(Me.KryptonPage7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage7.SuspendLayout()
        CType(Me.KryptonPage15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage15.SuspendLayout()
        CType(Me.Impnav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Impnav.SuspendLayout()
        CType(Me.KryptonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage1.SuspendLayout()
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel2.SuspendLayout()
        Me.KryptonSplitContainer5.SuspendLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        CType(Me.impstep1Nav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.impstep1Nav.SuspendLayout()
        CType(Me.KryptonPage21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage21.SuspendLayout()
        CType(Me.impGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.impGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.impGroup1.Panel.SuspendLayout()
        Me.impGroup1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPage22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage22.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage2.SuspendLayout()
        CType(Me.KryptonSplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer6.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer6.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer6.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer6.Panel2.SuspendLayout()
        Me.KryptonSplitContainer6.SuspendLayout()
        CType(Me.impnav2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.impnav2.SuspendLayout()
        CType(Me.Filepage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filepage.SuspendLayout()
        CType(Me.mapgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Onlinepage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Onlinepage.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup3.Panel.SuspendLayout()
        Me.KryptonGroup3.SuspendLayout()
        CType(Me.fimport1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fimport1.SuspendLayout()
        CType(Me.mapgrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage3.SuspendLayout()
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel2.SuspendLayout()
        Me.KryptonSplitContainer3.SuspendLayout()
        CType(Me.impnav1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.impnav1.SuspendLayout()
        CType(Me.stocks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stocks.SuspendLayout()
        CType(Me.transgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Options.SuspendLayout()
        CType(Me.Optiongrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage16.SuspendLayout()
        CType(Me.tradenav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tradenav.SuspendLayout()
        CType(Me.tradenavp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tradenavp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tradenavp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage17.SuspendLayout()
        CType(Me.Matchnav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Matchnav.SuspendLayout()
        CType(Me.matchnavp3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.matchnavp3.SuspendLayout()
        CType(Me.expireoptpage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.matchnavp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.matchnavp1.SuspendLayout()
        CType(Me.matchnav1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.matchnav1.SuspendLayout()
        CType(Me.KryptonPage13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage13.SuspendLayout()
        CType(Me.KryptonSplitContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer8.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer8.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer8.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer8.Panel2.SuspendLayout()
        Me.KryptonSplitContainer8.SuspendLayout()
        CType(Me.matchgridall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totgridall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage4.SuspendLayout()
        CType(Me.KryptonSplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer4.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer4.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer4.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer4.Panel2.SuspendLayout()
        Me.KryptonSplitContainer4.SuspendLayout()
        CType(Me.matchgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.totgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage5.SuspendLayout()
        CType(Me.KryptonSplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer7.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer7.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer7.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer7.Panel2.SuspendLayout()
        Me.KryptonSplitContainer7.SuspendLayout()
        CType(Me.optmatchgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opttotgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.matchnavp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.matchnavp2.SuspendLayout()
        CType(Me.Matchnav2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Matchnav2.SuspendLayout()
        CType(Me.KryptonPage23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage23.SuspendLayout()
        CType(Me.umstockgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextmatchedMenuStrip1.SuspendLayout()
        CType(Me.KryptonPage24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage24.SuspendLayout()
        CType(Me.umoptgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage18.SuspendLayout()
        CType(Me.reportsgroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reportsgroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.reportsgroup.Panel.SuspendLayout()
        Me.reportsgroup.SuspendLayout()
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftgroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftgroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.leftgroup.Panel.SuspendLayout()
        Me.leftgroup.SuspendLayout()
        CType(Me.rightgroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rightgroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rightgroup.Panel.SuspendLayout()
        Me.rightgroup.SuspendLayout()
        CType(Me.KryptonPage25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage26.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.KryptonPage19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage19.SuspendLayout()
        CType(Me.KryptonSplitContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer9.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer9.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer9.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer9.Panel2.SuspendLayout()
        Me.KryptonSplitContainer9.SuspendLayout()
        CType(Me.marketgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tracknav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tracknav.SuspendLayout()
        CType(Me.KryptonPage27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage27.SuspendLayout()
        CType(Me.KryptonSplitContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer10.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer10.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer10.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer10.Panel2.SuspendLayout()
        Me.KryptonSplitContainer10.SuspendLayout()
        CType(Me.currGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.currGridView_totals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage28.SuspendLayout()
        CType(Me.KryptonSplitContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer11.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer11.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer11.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer11.SuspendLayout()
        CType(Me.currGridView_wash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage29.SuspendLayout()
        CType(Me.KryptonSplitContainer12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer12.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer12.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer12.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer12.Panel2.SuspendLayout()
        Me.KryptonSplitContainer12.SuspendLayout()
        CType(Me.allGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.allGridView_tot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage30.SuspendLayout()
        CType(Me.KryptonSplitContainer13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer13.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer13.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer13.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer13.Panel2.SuspendLayout()
        Me.KryptonSplitContainer13.SuspendLayout()
        CType(Me.optexpiregrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage31.SuspendLayout()
        CType(Me.debugpage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.debugpage.SuspendLayout()
        CType(Me.KryptonPage35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage35.SuspendLayout()
        CType(Me.KryptonNavigator3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonNavigator3.SuspendLayout()
        CType(Me.KryptonPage36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage36.SuspendLayout()
        CType(Me.KryptonSplitContainer14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer14.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer14.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer14.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer14.Panel2.SuspendLayout()
        Me.KryptonSplitContainer14.SuspendLayout()
        CType(Me.splitgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage37.SuspendLayout()
        CType(Me.KryptonSplitContainer15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer15.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer15.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer15.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer15.Panel2.SuspendLayout()
        Me.KryptonSplitContainer15.SuspendLayout()
        CType(Me.namechangeDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage34.SuspendLayout()
        CType(Me.KryptonDataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage32.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        CType(Me.KryptonGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup4.Panel.SuspendLayout()
        Me.KryptonGroup4.SuspendLayout()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup5.Panel.SuspendLayout()
        Me.KryptonGroup5.SuspendLayout()
        CType(Me.overview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.overview.SuspendLayout()
        CType(Me.KryptonPage33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage33.SuspendLayout()
        CType(Me.KryptonPage38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage38.SuspendLayout()
        CType(Me.KryptonSplitContainer16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer16.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer16.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer16.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer16.Panel2.SuspendLayout()
        Me.KryptonSplitContainer16.SuspendLayout()
        CType(Me.recordNav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.recordNav.SuspendLayout()
        CType(Me.KryptonPage39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage39.SuspendLayout()
        CType(Me.KryptonPage40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage40.SuspendLayout()
        CType(Me.KryptonPage42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage42.SuspendLayout()
        CType(Me.mtmNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mtmNavigator.SuspendLayout()
        CType(Me.KryptonPage46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage46.SuspendLayout()
        CType(Me.KryptonPage43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage43.SuspendLayout()
        CType(Me.KryptonSplitContainer17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer17.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer17.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer17.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer17.Panel2.SuspendLayout()
        Me.KryptonSplitContainer17.SuspendLayout()
        CType(Me.mtmGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPage41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage41.SuspendLayout()
        CType(Me.KryptonPage44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPage44.SuspendLayout()
        CType(Me.KryptonSplitContainer18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer18.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer18.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer18.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer18.Panel2.SuspendLayout()
        Me.KryptonSplitContainer18.SuspendLayout()
        CType(Me.KryptonGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup6.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup6.Panel.SuspendLayout()
        Me.KryptonGroup6.SuspendLayout()
        CType(Me.assignopt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.assignstock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup3.Panel.SuspendLayout()
        Me.KryptonHeaderGroup3.SuspendLayout()
        CType(Me.split4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.split4.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.split4.Panel1.SuspendLayout()
        CType(Me.split4.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.split4.Panel2.SuspendLayout()
        Me.split4.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel2.SuspendLayout()
        Me.KryptonSplitContainer2.SuspendLayout()
        CType(Me.KryptonPage8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnmatch)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btntrans)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btmimport)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnreport)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnsetup)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 566)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1020, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {NewToolStripButton, OpenToolStripButton, Me.ToolStripButton2, Me.toolStripSeparator6, Me.ToolStripButton1, Me.SaveToolStripButton, Me.ToolStripSeparator3, Me.PrintToolStripButton, Me.ToolStripButton3, Me.toolStripSeparator7, Me.ToolStripLabel1, Me.ToolStripLabel2, Me.ToolStripSeparator8, Me.ToolStripLabel3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1020, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        NewToolStripButton.Name = "NewToolStripButton"
        NewToolStripButton.Size = New System.Drawing.Size(35, 22)
        NewToolStripButton.Text = "&New"
        NewToolStripButton.ToolTipText = "New"
        '
        'OpenToolStripButton
        '
        OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        OpenToolStripButton.Name = "OpenToolStripButton"
        OpenToolStripButton.Size = New System.Drawing.Size(40, 22)
        OpenToolStripButton.Text = "&Open"
        OpenToolStripButton.ToolTipText = "Open"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton2.Text = "Save"
        Me.ToolStripButton2.ToolTipText = "Save"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(47, 22)
        Me.ToolStripButton1.Text = "Import"
        Me.ToolStripButton1.ToolTipText = "Import"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(48, 22)
        Me.SaveToolStripButton.Text = "Record"
        Me.SaveToolStripButton.ToolTipText = "Record"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(46, 22)
        Me.PrintToolStripButton.Text = "Report"
        Me.PrintToolStripButton.ToolTipText = "Report"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButton3.Text = "Tracking"
        Me.ToolStripButton3.ToolTipText = "Portfolio Tracking"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripLabel1.Text = "Current Portfolio:"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripLabel2.Text = "none"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripLabel3.Text = "Trial Version"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.tradesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.toolStripSeparator1, Me.ToolStripMenuItem1, Me.PrintToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(187, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem1.Text = "&Export to Excel (csv)"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator4, Me.SelectAllToolStripMenuItem, Me.CombineSameDayTradesToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'CombineSameDayTradesToolStripMenuItem
        '
        Me.CombineSameDayTradesToolStripMenuItem.Name = "CombineSameDayTradesToolStripMenuItem"
        Me.CombineSameDayTradesToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CombineSameDayTradesToolStripMenuItem.Text = "Combine Same Day Trades"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem, Me.RenamePortfolioToolStripMenuItem, Me.MakeACopyToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolStripSeparator9, Me.OptionsToolStripMenuItem1, Me.SetPasswordToolStripMenuItem, Me.ConverSTOldPortfoliosToolStripMenuItem, Me.ConverST3OldToST3NewToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CustomizeToolStripMenuItem.Text = "&New Portfolio"
        '
        'RenamePortfolioToolStripMenuItem
        '
        Me.RenamePortfolioToolStripMenuItem.Name = "RenamePortfolioToolStripMenuItem"
        Me.RenamePortfolioToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RenamePortfolioToolStripMenuItem.Text = "&Rename Portfolio"
        '
        'MakeACopyToolStripMenuItem
        '
        Me.MakeACopyToolStripMenuItem.Name = "MakeACopyToolStripMenuItem"
        Me.MakeACopyToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.MakeACopyToolStripMenuItem.Text = "Make a &Copy"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OptionsToolStripMenuItem.Text = "&Delete Portfolio"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(227, 6)
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'SetPasswordToolStripMenuItem
        '
        Me.SetPasswordToolStripMenuItem.Name = "SetPasswordToolStripMenuItem"
        Me.SetPasswordToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.SetPasswordToolStripMenuItem.Text = "Set &Password"
        '
        'ConverSTOldPortfoliosToolStripMenuItem
        '
        Me.ConverSTOldPortfoliosToolStripMenuItem.Name = "ConverSTOldPortfoliosToolStripMenuItem"
        Me.ConverSTOldPortfoliosToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ConverSTOldPortfoliosToolStripMenuItem.Text = "Convert ST Old Portfolios"
        '
        'ConverST3OldToST3NewToolStripMenuItem
        '
        Me.ConverST3OldToST3NewToolStripMenuItem.Name = "ConverST3OldToST3NewToolStripMenuItem"
        Me.ConverST3OldToST3NewToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ConverST3OldToST3NewToolStripMenuItem.Text = "Convert ST3 Old To ST3 New"
        '
        'tradesToolStripMenuItem
        '
        Me.tradesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ShortSalesToolStripMenuItem, Me.OptionExerciseAssignToolStripMenuItem, Me.CorporateActionsToolStripMenuItem, Me.MTMReportingToolStripMenuItem})
        Me.tradesToolStripMenuItem.Name = "tradesToolStripMenuItem"
        Me.tradesToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.tradesToolStripMenuItem.Text = "T&rades"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem4.Text = "&Record"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem5.Text = "&Trade"
        '
        'ShortSalesToolStripMenuItem
        '
        Me.ShortSalesToolStripMenuItem.Name = "ShortSalesToolStripMenuItem"
        Me.ShortSalesToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ShortSalesToolStripMenuItem.Text = "&Short Sales"
        '
        'OptionExerciseAssignToolStripMenuItem
        '
        Me.OptionExerciseAssignToolStripMenuItem.Name = "OptionExerciseAssignToolStripMenuItem"
        Me.OptionExerciseAssignToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OptionExerciseAssignToolStripMenuItem.Text = "&Option Exercise/Assign"
        '
        'CorporateActionsToolStripMenuItem
        '
        Me.CorporateActionsToolStripMenuItem.Name = "CorporateActionsToolStripMenuItem"
        Me.CorporateActionsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CorporateActionsToolStripMenuItem.Text = "&Corporate Actions"
        '
        'MTMReportingToolStripMenuItem
        '
        Me.MTMReportingToolStripMenuItem.Name = "MTMReportingToolStripMenuItem"
        Me.MTMReportingToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.MTMReportingToolStripMenuItem.Text = "&MTM Reporting"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.toolStripSeparator5, Me.ResetLicenseKeyToolStripMenuItem, Me.PurchaseSimplyTrackToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.IndexToolStripMenuItem.Text = "Enter &License Key"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        '
        'ResetLicenseKeyToolStripMenuItem
        '
        Me.ResetLicenseKeyToolStripMenuItem.Name = "ResetLicenseKeyToolStripMenuItem"
        Me.ResetLicenseKeyToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ResetLicenseKeyToolStripMenuItem.Text = "&Reset License Key"
        '
        'PurchaseSimplyTrackToolStripMenuItem
        '
        Me.PurchaseSimplyTrackToolStripMenuItem.Name = "PurchaseSimplyTrackToolStripMenuItem"
        Me.PurchaseSimplyTrackToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PurchaseSimplyTrackToolStripMenuItem.Text = "&Purchase Simply Track"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        '
        'KryptonSplitContainer1.Panel1
        '
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.Leftnav)
        '
        'KryptonSplitContainer1.Panel2
        '
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.split2)
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(1020, 517)
        Me.KryptonSplitContainer1.SplitterDistance = 281
        Me.KryptonSplitContainer1.TabIndex = 0
        '
        'Leftnav
        '
        Me.Leftnav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Leftnav.Location = New System.Drawing.Point(0, 0)
        Me.Leftnav.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Leftnav.Name = "Leftnav"
        Me.Leftnav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage9, Me.KryptonPage10, Me.KryptonPage12})
        Me.Leftnav.SelectedIndex = 0
        Me.Leftnav.Size = New System.Drawing.Size(281, 517)
        Me.Leftnav.TabIndex = 0
        Me.Leftnav.Text = "KryptonNavigator2"
        '
        'KryptonPage9
        '
        Me.KryptonPage9.Controls.Add(Me.btnmatch)
        Me.KryptonPage9.Controls.Add(Me.btntrans)
        Me.KryptonPage9.Controls.Add(Me.btmimport)
        Me.KryptonPage9.Controls.Add(Me.btnsetup)
        Me.KryptonPage9.Controls.Add(Me.PortCombo)
        Me.KryptonPage9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage9.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage9.Name = "KryptonPage9"
        Me.KryptonPage9.Size = New System.Drawing.Size(279, 397)
        Me.KryptonPage9.Text = "  Trades"
        Me.KryptonPage9.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage9.UniqueName = "2F8104FBA08F6D362F8104FBA08F6D36"
        '
        'PortCombo
        '
        Me.PortCombo.DropDownWidth = 160
        Me.PortCombo.FormattingEnabled = False
        Me.PortCombo.Location = New System.Drawing.Point(20, 25)
        Me.PortCombo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PortCombo.Name = "PortCombo"
        Me.PortCombo.Size = New System.Drawing.Size(119, 21)
        Me.PortCombo.TabIndex = 0
        '
        'btnsetup
        '
        Me.btnsetup.Location = New System.Drawing.Point(20, 65)
        Me.btnsetup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnsetup.Name = "btnsetup"
        Me.btnsetup.Size = New System.Drawing.Size(119, 28)
        Me.btnsetup.TabIndex = 1
        Me.btnsetup.Text = "Account Setup"
        Me.btnsetup.Values.ExtraText = ""
        Me.btnsetup.Values.Image = Nothing
        Me.btnsetup.Values.Text = "Account Setup"
        '
        'btmimport
        '
        Me.btmimport.Location = New System.Drawing.Point(20, 110)
        Me.btmimport.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btmimport.Name = "btmimport"
        Me.btmimport.Size = New System.Drawing.Size(119, 28)
        Me.btmimport.TabIndex = 2
        Me.btmimport.Text = "Import"
        Me.btmimport.Values.ExtraText = ""
        Me.btmimport.Values.Image = Nothing
        Me.btmimport.Values.Text = "Import"
        '
        'btntrans
        '
        Me.btntrans.Location = New System.Drawing.Point(20, 155)
        Me.btntrans.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btntrans.Name = "btntrans"
        Me.btntrans.Size = New System.Drawing.Size(119, 28)
        Me.btntrans.TabIndex = 3
        Me.btntrans.Text = "Transactions"
        Me.btntrans.Values.ExtraText = ""
        Me.btntrans.Values.Image = Nothing
        Me.btntrans.Values.Text = "Transactions"
        '
        'btnmatch
        '
        Me.btnmatch.Location = New System.Drawing.Point(20, 200)
        Me.btnmatch.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnmatch.Name = "btnmatch"
        Me.btnmatch.Size = New System.Drawing.Size(119, 28)
        Me.btnmatch.TabIndex = 4
        Me.btnmatch.Text = "Matched Trades"
        Me.btnmatch.Values.ExtraText = ""
        Me.btnmatch.Values.Image = Nothing
        Me.btnmatch.Values.Text = "Matched Trades"
        '
        'btnreport
        '
        Me.btnreport.Location = New System.Drawing.Point(20, 20)
        Me.btnreport.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnreport.Name = "btnreport"
        Me.btnreport.Size = New System.Drawing.Size(119, 28)
        Me.btnreport.TabIndex = 0
        Me.btnreport.Text = "Wash Sales"
        Me.btnreport.Values.ExtraText = ""
        Me.btnreport.Values.Image = Nothing
        Me.btnreport.Values.Text = "Wash Sales"
        '
        'KryptonPage10
        '
        Me.KryptonPage10.Controls.Add(Me.TreeView1)
        Me.KryptonPage10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage10.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage10.Name = "KryptonPage10"
        Me.KryptonPage10.Size = New System.Drawing.Size(279, 397)
        Me.KryptonPage10.Text = "  Reports"
        Me.KryptonPage10.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage10.UniqueName = "82DA2BD8E369316B82DA2BD8E369316B"
        '
        'KryptonSplitContainer3.Panel1
        '
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.KryptonButton35)
        '
        'KryptonButton35
        '
        Me.KryptonButton35.Location = New System.Drawing.Point(320, 3)
        Me.KryptonButton35.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton35.Name = "KryptonButton35"
        Me.KryptonButton35.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton35.TabIndex = 3
        Me.KryptonButton35.Text = "Print"
        Me.KryptonButton35.Values.ExtraText = ""
        Me.KryptonButton35.Values.Image = Nothing
        Me.KryptonButton35.Values.Text = "Print"
        '
        'TypeDataGridViewTextBoxColumn
        '
        Me.TypeDataGridViewTextBoxColumn.DataPropertyName = "Type"
        Me.TypeDataGridViewTextBoxColumn.HeaderText = "Type"
        Me.TypeDataGridViewTextBoxColumn.Name = "TypeDataGridViewTextBoxColumn"
        '
        'PriceDataGridViewTextBoxColumn
        '
        Me.PriceDataGridViewTextBoxColumn.DataPropertyName = "Price"
        Me.PriceDataGridViewTextBoxColumn.HeaderText = "Price"
        Me.PriceDataGridViewTextBoxColumn.Name = "PriceDataGridViewTextBoxColumn"
        '
        'TradenumDataGridViewTextBoxColumn
        '
        Me.TradenumDataGridViewTextBoxColumn.DataPropertyName = "Tradenum"
        Me.TradenumDataGridViewTextBoxColumn.HeaderText = "Tradenum"
        Me.TradenumDataGridViewTextBoxColumn.Name = "TradenumDataGridViewTextBoxColumn"
        '
        'TdateDataGridViewTextBoxColumn
        '
        Me.TdateDataGridViewTextBoxColumn.DataPropertyName = "Tdate"
        Me.TdateDataGridViewTextBoxColumn.HeaderText = "Tdate"
        Me.TdateDataGridViewTextBoxColumn.Name = "TdateDataGridViewTextBoxColumn"
        '
        'CommiDataGridViewTextBoxColumn
        '
        Me.CommiDataGridViewTextBoxColumn.DataPropertyName = "Commi"
        Me.CommiDataGridViewTextBoxColumn.HeaderText = "Commi"
        Me.CommiDataGridViewTextBoxColumn.Name = "CommiDataGridViewTextBoxColumn"
        '
        'FeeDataGridViewTextBoxColumn
        '
        Me.FeeDataGridViewTextBoxColumn.DataPropertyName = "Fee"
        Me.FeeDataGridViewTextBoxColumn.HeaderText = "Fee"
        Me.FeeDataGridViewTextBoxColumn.Name = "FeeDataGridViewTextBoxColumn"
        '
        'SymbolDataGridViewTextBoxColumn
        '
        Me.SymbolDataGridViewTextBoxColumn.DataPropertyName = "Symbol"
        Me.SymbolDataGridViewTextBoxColumn.HeaderText = "Symbol"
        Me.SymbolDataGridViewTextBoxColumn.Name = "SymbolDataGridViewTextBoxColumn"
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        '
        'QtyDataGridViewTextBoxColumn
        '
        Me.QtyDataGridViewTextBoxColumn.DataPropertyName = "Qty"
        Me.QtyDataGridViewTextBoxColumn.HeaderText = "Qty"
        Me.QtyDataGridViewTextBoxColumn.Name = "QtyDataGridViewTextBoxColumn"
        '
        'ActionDataGridViewTextBoxColumn
        '
        Me.ActionDataGridViewTextBoxColumn.DataPropertyName = "Action"
        Me.ActionDataGridViewTextBoxColumn.HeaderText = "Action"
        Me.ActionDataGridViewTextBoxColumn.Name = "ActionDataGridViewTextBoxColumn"
        '
        'name1
        '
        Me.name1.HeaderText = "Name"
        Me.name1.Name = "name1"
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(150, 175)
        '
        'AxOneWay1
        '
        Me.AxOneWay1.Name = "AxOneWay1"
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.ImageIndex = 2
        TreeNode1.Name = "Node1"
        TreeNode1.SelectedImageIndex = 2
        TreeNode1.Text = "Realized gains and losses"
        TreeNode2.ImageIndex = 2
        TreeNode2.Name = "Node2"
        TreeNode2.SelectedImageIndex = 2
        TreeNode2.Text = "Realized gains and losses by symbol"
        TreeNode3.ImageIndex = 2
        TreeNode3.Name = "Node3"
        TreeNode3.SelectedImageIndex = 2
        TreeNode3.Text = "Realized gains and losses with wash"
        TreeNode4.ImageIndex = 2
        TreeNode4.Name = "Node4"
        TreeNode4.SelectedImageIndex = 2
        TreeNode4.Text = "Gains and losses by month"
        TreeNode5.ImageIndex = 2
        TreeNode5.Name = "Node5"
        TreeNode5.SelectedImageIndex = 2
        TreeNode5.Text = "Gains and losses by month no wash"
        TreeNode6.ImageIndex = 2
        TreeNode6.Name = "Node6"
        TreeNode6.SelectedImageIndex = 2
        TreeNode6.Text = "Gains and losses by week"
        TreeNode7.ImageIndex = 2
        TreeNode7.Name = "Node7"
        TreeNode7.SelectedImageIndex = 2
        TreeNode7.Text = "Gains and losses by quarter"
        TreeNode8.ImageIndex = 2
        TreeNode8.Name = "Node8"
        TreeNode8.SelectedImageIndex = 2
        TreeNode8.Text = "Gains and losses by date range with wash"
        TreeNode9.ImageIndex = 2
        TreeNode9.Name = "Node9"
        TreeNode9.SelectedImageIndex = 2
        TreeNode9.Text = "Gains and losses by date range with nowash"
        TreeNode10.ImageIndex = 2
        TreeNode10.Name = "Node10"
        TreeNode10.SelectedImageIndex = 2
        TreeNode10.Text = "1099 Consolidation Report"
        TreeNode11.Name = "Node11"
        TreeNode11.Text = "Gains and Losses"
        TreeNode12.ImageIndex = 2
        TreeNode12.Name = "Node12"
        TreeNode12.SelectedImageIndex = 2
        TreeNode12.Text = "Short Term Form 8949"
        TreeNode13.ImageIndex = 2
        TreeNode13.Name = "Node13"
        TreeNode13.SelectedImageIndex = 2
        TreeNode13.Text = "Short Term Form 8949 with wash"
        TreeNode14.ImageIndex = 2
        TreeNode14.Name = "Node14"
        TreeNode14.SelectedImageIndex = 2
        TreeNode14.Text = "Long Term Form 8949"
        TreeNode15.ImageIndex = 2
        TreeNode15.Name = "Node15"
        TreeNode15.SelectedImageIndex = 2
        TreeNode15.Text = "Long Term Form 8949 with wash"
        TreeNode16.ImageIndex = 2
        TreeNode16.Name = "Node16"
        TreeNode16.SelectedImageIndex = 2
        TreeNode16.Text = "Short term schedule D-1"
        TreeNode17.ImageIndex = 2
        TreeNode17.Name = "Node17"
        TreeNode17.SelectedImageIndex = 2
        TreeNode17.Text = "Short term schedule D-1 with wash"
        TreeNode18.ImageIndex = 2
        TreeNode18.Name = "Node18"
        TreeNode18.SelectedImageIndex = 2
        TreeNode18.Text = "Long term schedule D-1"
        TreeNode19.ImageIndex = 2
        TreeNode19.Name = "Node19"
        TreeNode19.SelectedImageIndex = 2
        TreeNode19.Text = "Long term schedule D-1 with wash"
        TreeNode20.ImageIndex = 2
        TreeNode20.Name = "Node20"
        TreeNode20.SelectedImageIndex = 2
        TreeNode20.Text = "Form 4797 Gains and Losses"
        TreeNode21.ImageIndex = 2
        TreeNode21.Name = "Node21"
        TreeNode21.SelectedImageIndex = 2
        TreeNode21.Text = "Form 4797 Gains and Losses - Long Term"
        TreeNode22.ImageIndex = 2
        TreeNode22.Name = "Node22"
        TreeNode22.SelectedImageIndex = 2
        TreeNode22.Text = "Securities Marked-to-Market report"
        TreeNode23.Name = "Node23"
        TreeNode23.Text = "Tax Forms"
        TreeNode24.ImageIndex = 2
        TreeNode24.Name = "Node24"
        TreeNode24.SelectedImageIndex = 2
        TreeNode24.Text = "Generate short term TXF file"
        TreeNode25.ImageIndex = 2
        TreeNode25.Name = "Node25"
        TreeNode25.SelectedImageIndex = 2
        TreeNode25.Text = "Generate short term TXF file with wash"
        TreeNode26.ImageIndex = 2
        TreeNode26.Name = "Node26"
        TreeNode26.SelectedImageIndex = 2
        TreeNode26.Text = "Generate long term TXF file"
        TreeNode27.ImageIndex = 2
        TreeNode27.Name = "Node27"
        TreeNode27.SelectedImageIndex = 2
        TreeNode27.Text = "Generate long term TXF file with wash"
        TreeNode28.ImageIndex = 2
        TreeNode28.Name = "Node28"
        TreeNode28.SelectedImageIndex = 2
        TreeNode28.Text = "TaxAct CSV Format"
        TreeNode29.Name = "Node29"
        TreeNode29.Text = "Tax Software Files"
        TreeNode30.ImageIndex = 2
        TreeNode30.Name = "Node30"
        TreeNode30.SelectedImageIndex = 2
        TreeNode30.Text = "Unrealized Summary"
        TreeNode31.ImageIndex = 2
        TreeNode31.Name = "Node31"
        TreeNode31.SelectedImageIndex = 2
        TreeNode31.Text = "Unrealized Detailed"
        TreeNode32.ImageIndex = 2
        TreeNode32.Name = "Node32"
        TreeNode32.SelectedImageIndex = 2
        TreeNode32.Text = "Unrealized Asof Date"
        TreeNode33.ImageIndex = 2
        TreeNode33.Name = "Node33"
        TreeNode33.SelectedImageIndex = 2
        TreeNode33.Text = "Unrealized with wash"
        TreeNode34.Name = "Node34"
        TreeNode34.Text = "Unrealized Gains and Losses"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode23, TreeNode29, TreeNode34})
        Me.InitializeMainNavigator()
        Me.InitializeImportWizard()
        Me.InitializeImportSourcePages()
        Me.InitializeMapGridAndPalette()
        Me.InitializeOnlineImportPage()
        Me.InitializeTransactionsPage()
        Me.InitializeTradeMatchingPages()
        Me.InitializeMatchGrids()
        Me.InitializeReportsPage()
        Me.InitializeTrackingPage()
        Me.InitializePreferencesPage()
        Me.InitializeCorporateActionsPages()
        Me.InitializeRecordStockTrade()
        Me.InitializeRecordOptionTrade()
        Me.InitializeTradeAdjustmentPages()
        Me.InitializeWizardButtonsAndPalette()
        Me.InitializeFormLayout()

    End Sub


End Class
