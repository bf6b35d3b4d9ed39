<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tradesopt
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tradesopt))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.dbfiletxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.portid_txt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.xprntxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel76 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.stkpricetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel77 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.sharestxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel70 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel79 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.opttypecombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.bcommtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.bdate = New System.Windows.Forms.DateTimePicker()
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.bfeetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.bprisetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.scommtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.sdate = New System.Windows.Forms.DateTimePicker()
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.sfeetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.sprisetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton32 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton34 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.actionCombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.symtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.symtxtlbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.lottxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup3.Panel.SuspendLayout()
        Me.KryptonHeaderGroup3.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(787, 402)
        Me.KryptonPanel.TabIndex = 0
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.lottxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.dbfiletxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.portid_txt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.xprntxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel76)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.stkpricetxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel77)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.sharestxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel70)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel79)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.opttypecombo)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonButton32)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonButton34)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.actionCombo)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.symtxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel64)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.symtxtlbl)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(787, 402)
        Me.KryptonHeaderGroup1.TabIndex = 1
        Me.KryptonHeaderGroup1.Text = "Close Option Trade"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Close Option Trade"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'dbfiletxt
        '
        Me.dbfiletxt.Location = New System.Drawing.Point(600, 330)
        Me.dbfiletxt.Name = "dbfiletxt"
        Me.dbfiletxt.Size = New System.Drawing.Size(100, 22)
        Me.dbfiletxt.TabIndex = 101
        Me.dbfiletxt.Text = "KryptonTextBox2"
        Me.dbfiletxt.Visible = False
        '
        'portid_txt
        '
        Me.portid_txt.Location = New System.Drawing.Point(600, 302)
        Me.portid_txt.Name = "portid_txt"
        Me.portid_txt.Size = New System.Drawing.Size(100, 22)
        Me.portid_txt.TabIndex = 100
        Me.portid_txt.Text = "KryptonTextBox1"
        Me.portid_txt.Visible = False
        '
        'xprntxt
        '
        Me.xprntxt.Location = New System.Drawing.Point(559, 75)
        Me.xprntxt.Name = "xprntxt"
        Me.xprntxt.Size = New System.Drawing.Size(100, 22)
        Me.xprntxt.TabIndex = 99
        Me.xprntxt.Text = "10/17/2008"
        '
        'KryptonLabel76
        '
        Me.KryptonLabel76.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel76.Location = New System.Drawing.Point(450, 72)
        Me.KryptonLabel76.Name = "KryptonLabel76"
        Me.KryptonLabel76.Size = New System.Drawing.Size(95, 25)
        Me.KryptonLabel76.TabIndex = 98
        Me.KryptonLabel76.Text = "Expiration Date"
        Me.KryptonLabel76.Values.ExtraText = ""
        Me.KryptonLabel76.Values.Image = Nothing
        Me.KryptonLabel76.Values.Text = "Expiration Date"
        '
        'stkpricetxt
        '
        Me.stkpricetxt.Location = New System.Drawing.Point(559, 39)
        Me.stkpricetxt.Name = "stkpricetxt"
        Me.stkpricetxt.Size = New System.Drawing.Size(56, 22)
        Me.stkpricetxt.TabIndex = 97
        Me.stkpricetxt.Text = "25"
        '
        'KryptonLabel77
        '
        Me.KryptonLabel77.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel77.Location = New System.Drawing.Point(450, 36)
        Me.KryptonLabel77.Name = "KryptonLabel77"
        Me.KryptonLabel77.Size = New System.Drawing.Size(72, 25)
        Me.KryptonLabel77.TabIndex = 96
        Me.KryptonLabel77.Text = "Strike Price"
        Me.KryptonLabel77.Values.ExtraText = ""
        Me.KryptonLabel77.Values.Image = Nothing
        Me.KryptonLabel77.Values.Text = "Strike Price"
        '
        'sharestxt
        '
        Me.sharestxt.Location = New System.Drawing.Point(366, 75)
        Me.sharestxt.Name = "sharestxt"
        Me.sharestxt.Size = New System.Drawing.Size(55, 22)
        Me.sharestxt.TabIndex = 92
        Me.sharestxt.Text = "5"
        '
        'KryptonLabel70
        '
        Me.KryptonLabel70.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel70.Location = New System.Drawing.Point(286, 73)
        Me.KryptonLabel70.Name = "KryptonLabel70"
        Me.KryptonLabel70.Size = New System.Drawing.Size(63, 25)
        Me.KryptonLabel70.TabIndex = 91
        Me.KryptonLabel70.Text = "Contracts"
        Me.KryptonLabel70.Values.ExtraText = ""
        Me.KryptonLabel70.Values.Image = Nothing
        Me.KryptonLabel70.Values.Text = "Contracts"
        '
        'KryptonLabel79
        '
        Me.KryptonLabel79.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel79.Location = New System.Drawing.Point(311, 39)
        Me.KryptonLabel79.Name = "KryptonLabel79"
        Me.KryptonLabel79.Size = New System.Drawing.Size(38, 25)
        Me.KryptonLabel79.TabIndex = 90
        Me.KryptonLabel79.Text = "Type"
        Me.KryptonLabel79.Values.ExtraText = ""
        Me.KryptonLabel79.Values.Image = Nothing
        Me.KryptonLabel79.Values.Text = "Type"
        '
        'opttypecombo
        '
        Me.opttypecombo.DropDownWidth = 52
        Me.opttypecombo.FormattingEnabled = False
        Me.opttypecombo.Items.AddRange(New Object() {"CALL", "PUT"})
        Me.opttypecombo.Location = New System.Drawing.Point(369, 42)
        Me.opttypecombo.Name = "opttypecombo"
        Me.opttypecombo.Size = New System.Drawing.Size(52, 22)
        Me.opttypecombo.TabIndex = 89
        Me.opttypecombo.Text = "CALL"
        '
        'KryptonHeaderGroup3
        '
        Me.KryptonHeaderGroup3.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup3.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(33, 113)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        '
        'KryptonHeaderGroup3.Panel
        '
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.bcommtxt)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.bdate)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonRadioButton3)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.bfeetxt)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.bprisetxt)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(350, 178)
        Me.KryptonHeaderGroup3.TabIndex = 88
        Me.KryptonHeaderGroup3.Text = "Buy"
        Me.KryptonHeaderGroup3.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "Buy"
        Me.KryptonHeaderGroup3.ValuesPrimary.Image = My.Resources.Resources.ClipboardPasteSmall
        Me.KryptonHeaderGroup3.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup3.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup3.ValuesSecondary.Image = Nothing
        '
        'bcommtxt
        '
        Me.bcommtxt.Location = New System.Drawing.Point(231, 84)
        Me.bcommtxt.Name = "bcommtxt"
        Me.bcommtxt.Size = New System.Drawing.Size(100, 22)
        Me.bcommtxt.TabIndex = 80
        Me.bcommtxt.Text = "0.0"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel6.Location = New System.Drawing.Point(41, 13)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(62, 25)
        Me.KryptonLabel6.TabIndex = 72
        Me.KryptonLabel6.Text = "Sell  Date"
        Me.KryptonLabel6.Values.ExtraText = ""
        Me.KryptonLabel6.Values.Image = Nothing
        Me.KryptonLabel6.Values.Text = "Sell  Date"
        '
        'bdate
        '
        Me.bdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.bdate.Location = New System.Drawing.Point(231, 12)
        Me.bdate.Name = "bdate"
        Me.bdate.Size = New System.Drawing.Size(100, 20)
        Me.bdate.TabIndex = 74
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Checked = True
        Me.KryptonRadioButton3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(44, 54)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(120, 25)
        Me.KryptonRadioButton3.TabIndex = 75
        Me.KryptonRadioButton3.Text = "Price per Contract"
        Me.KryptonRadioButton3.Values.ExtraText = ""
        Me.KryptonRadioButton3.Values.Image = Nothing
        Me.KryptonRadioButton3.Values.Text = "Price per Contract"
        '
        'bfeetxt
        '
        Me.bfeetxt.Location = New System.Drawing.Point(231, 112)
        Me.bfeetxt.Name = "bfeetxt"
        Me.bfeetxt.Size = New System.Drawing.Size(100, 22)
        Me.bfeetxt.TabIndex = 81
        Me.bfeetxt.Text = "0"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel7.Location = New System.Drawing.Point(101, 110)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(30, 25)
        Me.KryptonLabel7.TabIndex = 77
        Me.KryptonLabel7.Text = "Fee"
        Me.KryptonLabel7.Values.ExtraText = ""
        Me.KryptonLabel7.Values.Image = Nothing
        Me.KryptonLabel7.Values.Text = "Fee"
        '
        'bprisetxt
        '
        Me.bprisetxt.Location = New System.Drawing.Point(231, 56)
        Me.bprisetxt.Name = "bprisetxt"
        Me.bprisetxt.Size = New System.Drawing.Size(100, 22)
        Me.bprisetxt.TabIndex = 79
        Me.bprisetxt.Text = "23.345"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel8.Location = New System.Drawing.Point(56, 82)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(77, 25)
        Me.KryptonLabel8.TabIndex = 78
        Me.KryptonLabel8.Text = "Commission"
        Me.KryptonLabel8.Values.ExtraText = ""
        Me.KryptonLabel8.Values.Image = Nothing
        Me.KryptonLabel8.Values.Text = "Commission"
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup2.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(418, 113)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.scommtxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sdate)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonRadioButton2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sfeetxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sprisetxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(350, 178)
        Me.KryptonHeaderGroup2.TabIndex = 87
        Me.KryptonHeaderGroup2.Text = "Sell"
        Me.KryptonHeaderGroup2.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Sell"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = My.Resources.Resources.ClipboardPasteSmall
        Me.KryptonHeaderGroup2.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup2.ValuesSecondary.Image = Nothing
        '
        'scommtxt
        '
        Me.scommtxt.Location = New System.Drawing.Point(231, 84)
        Me.scommtxt.Name = "scommtxt"
        Me.scommtxt.Size = New System.Drawing.Size(100, 22)
        Me.scommtxt.TabIndex = 80
        Me.scommtxt.Text = "0.0"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel1.Location = New System.Drawing.Point(41, 13)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(62, 25)
        Me.KryptonLabel1.TabIndex = 72
        Me.KryptonLabel1.Text = "Sell  Date"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Sell  Date"
        '
        'sdate
        '
        Me.sdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdate.Location = New System.Drawing.Point(231, 12)
        Me.sdate.Name = "sdate"
        Me.sdate.Size = New System.Drawing.Size(100, 20)
        Me.sdate.TabIndex = 74
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Checked = True
        Me.KryptonRadioButton2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(44, 54)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(120, 25)
        Me.KryptonRadioButton2.TabIndex = 75
        Me.KryptonRadioButton2.Text = "Price per Contract"
        Me.KryptonRadioButton2.Values.ExtraText = ""
        Me.KryptonRadioButton2.Values.Image = Nothing
        Me.KryptonRadioButton2.Values.Text = "Price per Contract"
        '
        'sfeetxt
        '
        Me.sfeetxt.Location = New System.Drawing.Point(231, 112)
        Me.sfeetxt.Name = "sfeetxt"
        Me.sfeetxt.Size = New System.Drawing.Size(100, 22)
        Me.sfeetxt.TabIndex = 81
        Me.sfeetxt.Text = "0"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel3.Location = New System.Drawing.Point(101, 110)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(30, 25)
        Me.KryptonLabel3.TabIndex = 77
        Me.KryptonLabel3.Text = "Fee"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "Fee"
        '
        'sprisetxt
        '
        Me.sprisetxt.Location = New System.Drawing.Point(231, 56)
        Me.sprisetxt.Name = "sprisetxt"
        Me.sprisetxt.Size = New System.Drawing.Size(100, 22)
        Me.sprisetxt.TabIndex = 79
        Me.sprisetxt.Text = "23.345"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel2.Location = New System.Drawing.Point(56, 82)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(77, 25)
        Me.KryptonLabel2.TabIndex = 78
        Me.KryptonLabel2.Text = "Commission"
        Me.KryptonLabel2.Values.ExtraText = ""
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "Commission"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel4.Location = New System.Drawing.Point(277, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(177, 27)
        Me.KryptonLabel4.TabIndex = 83
        Me.KryptonLabel4.Text = "Close Options Trade"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "Close Options Trade"
        '
        'KryptonButton32
        '
        Me.KryptonButton32.Location = New System.Drawing.Point(211, 302)
        Me.KryptonButton32.Name = "KryptonButton32"
        Me.KryptonButton32.Size = New System.Drawing.Size(72, 41)
        Me.KryptonButton32.TabIndex = 71
        Me.KryptonButton32.Text = "Cancel"
        Me.KryptonButton32.Values.ExtraText = ""
        Me.KryptonButton32.Values.Image = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton32.Values.Text = "Cancel"
        '
        'KryptonButton34
        '
        Me.KryptonButton34.Location = New System.Drawing.Point(343, 302)
        Me.KryptonButton34.Name = "KryptonButton34"
        Me.KryptonButton34.Size = New System.Drawing.Size(167, 41)
        Me.KryptonButton34.TabIndex = 69
        Me.KryptonButton34.Text = "Close The Trade"
        Me.KryptonButton34.Values.ExtraText = ""
        Me.KryptonButton34.Values.Image = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton34.Values.Text = "Close The Trade"
        '
        'actionCombo
        '
        Me.actionCombo.DropDownWidth = 121
        Me.actionCombo.FormattingEnabled = False
        Me.actionCombo.Items.AddRange(New Object() {"Closed Long", "Closed Short"})
        Me.actionCombo.Location = New System.Drawing.Point(139, 78)
        Me.actionCombo.Name = "actionCombo"
        Me.actionCombo.Size = New System.Drawing.Size(121, 22)
        Me.actionCombo.TabIndex = 66
        Me.actionCombo.Text = "Closed Long"
        '
        'symtxt
        '
        Me.symtxt.Location = New System.Drawing.Point(139, 39)
        Me.symtxt.Name = "symtxt"
        Me.symtxt.Size = New System.Drawing.Size(100, 22)
        Me.symtxt.TabIndex = 59
        Me.symtxt.Text = "CSCO"
        '
        'KryptonLabel64
        '
        Me.KryptonLabel64.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.KryptonLabel64.Location = New System.Drawing.Point(40, 75)
        Me.KryptonLabel64.Name = "KryptonLabel64"
        Me.KryptonLabel64.Size = New System.Drawing.Size(47, 25)
        Me.KryptonLabel64.TabIndex = 53
        Me.KryptonLabel64.Text = "Action"
        Me.KryptonLabel64.Values.ExtraText = ""
        Me.KryptonLabel64.Values.Image = Nothing
        Me.KryptonLabel64.Values.Text = "Action"
        '
        'symtxtlbl
        '
        Me.symtxtlbl.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.PanelCustom2
        Me.symtxtlbl.Location = New System.Drawing.Point(41, 39)
        Me.symtxtlbl.Name = "symtxtlbl"
        Me.symtxtlbl.Size = New System.Drawing.Size(92, 25)
        Me.symtxtlbl.TabIndex = 51
        Me.symtxtlbl.Text = "Option Symbol"
        Me.symtxtlbl.Values.ExtraText = ""
        Me.symtxtlbl.Values.Image = Nothing
        Me.symtxtlbl.Values.Text = "Option Symbol"
        '
        'lottxt
        '
        Me.lottxt.Location = New System.Drawing.Point(650, 21)
        Me.lottxt.Name = "lottxt"
        Me.lottxt.Size = New System.Drawing.Size(100, 22)
        Me.lottxt.TabIndex = 102
        Me.lottxt.Text = "KryptonTextBox1"
        Me.lottxt.Visible = False
        '
        'tradesopt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 402)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Name = "tradesopt"
        Me.Text = "Close Options"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents bcommtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents bdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents KryptonRadioButton3 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents bfeetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents bprisetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents scommtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents sdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents sfeetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents sprisetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton32 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton34 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents actionCombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents symtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel64 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents symtxtlbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel79 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents opttypecombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents sharestxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel70 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents stkpricetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel77 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents xprntxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel76 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents dbfiletxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents portid_txt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lottxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
