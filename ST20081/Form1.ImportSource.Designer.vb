Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeImportSourcePages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage21.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage21.Text = "KryptonPage21"
        Me.KryptonPage21.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage21.UniqueName = "B6228D652E3A49BFB6228D652E3A49BF"
        Me.impGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.impGroup1.Location = New System.Drawing.Point(0, 0)
        Me.impGroup1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.impGroup1.Name = "impGroup1"
        Me.impGroup1.Panel.Controls.Add(Me.KryptonPanel2)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonLabel18)
        Me.impGroup1.Panel.Controls.Add(Me.btypecombo)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonButton7)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonTextBox1)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonTextBox2)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.impGroup1.Panel.Controls.Add(Me.KryptonLabel3)
        Me.impGroup1.Panel.Controls.Add(Me.ftypecombo)
        Me.impGroup1.Size = New System.Drawing.Size(728, 319)
        Me.impGroup1.TabIndex = 8
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel36)
        Me.KryptonPanel2.Controls.Add(Me.KryptonRadioButton6)
        Me.KryptonPanel2.Controls.Add(Me.KryptonRadioButton5)
        Me.KryptonPanel2.Location = New System.Drawing.Point(44, 35)
        Me.KryptonPanel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonPanel2.Size = New System.Drawing.Size(551, 39)
        Me.KryptonPanel2.TabIndex = 16
        '
        'KryptonLabel36
        '
        Me.KryptonLabel36.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel36.Location = New System.Drawing.Point(50, 14)
        Me.KryptonLabel36.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel36.Name = "KryptonLabel36"
        Me.KryptonLabel36.Size = New System.Drawing.Size(355, 19)
        Me.KryptonLabel36.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel36.TabIndex = 13
        Me.KryptonLabel36.Text = "There are trades in portfolio, Would like to overwrite ?"
        Me.KryptonLabel36.Values.ExtraText = ""
        Me.KryptonLabel36.Values.Image = Nothing
        Me.KryptonLabel36.Values.Text = "There are trades in portfolio, Would like to overwrite ?"
        '
        'KryptonRadioButton6
        '
        Me.KryptonRadioButton6.Checked = True
        Me.KryptonRadioButton6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonRadioButton6.Location = New System.Drawing.Point(472, 14)
        Me.KryptonRadioButton6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton6.Name = "KryptonRadioButton6"
        Me.KryptonRadioButton6.Size = New System.Drawing.Size(41, 19)
        Me.KryptonRadioButton6.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonRadioButton6.TabIndex = 15
        Me.KryptonRadioButton6.Text = "No"
        Me.KryptonRadioButton6.Values.ExtraText = ""
        Me.KryptonRadioButton6.Values.Image = Nothing
        Me.KryptonRadioButton6.Values.Text = "No"
        '
        'KryptonRadioButton5
        '
        Me.KryptonRadioButton5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonRadioButton5.Location = New System.Drawing.Point(410, 14)
        Me.KryptonRadioButton5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton5.Name = "KryptonRadioButton5"
        Me.KryptonRadioButton5.Size = New System.Drawing.Size(47, 19)
        Me.KryptonRadioButton5.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonRadioButton5.TabIndex = 14
        Me.KryptonRadioButton5.Text = "Yes"
        Me.KryptonRadioButton5.Values.ExtraText = ""
        Me.KryptonRadioButton5.Values.Image = Nothing
        Me.KryptonRadioButton5.Values.Text = "Yes"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.Location = New System.Drawing.Point(156, 181)
        Me.KryptonLabel18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(117, 20)
        Me.KryptonLabel18.TabIndex = 9
        Me.KryptonLabel18.Text = "Your Online Broker:"
        Me.KryptonLabel18.Values.ExtraText = ""
        Me.KryptonLabel18.Values.Image = Nothing
        Me.KryptonLabel18.Values.Text = "Your Online Broker:"
        '
        'btypecombo
        '
        Me.btypecombo.DropDownWidth = 164
        Me.btypecombo.FormattingEnabled = False
        Me.btypecombo.Items.AddRange(New Object() {"TDAmeritrade", "Etrade", "Etrade Trans History", "Fidelity Investments", "Foliofn CSV file", "Ameritrade Izone", "Generic Import", "Interactive Brokers Monthly Stmt", "Optionsxpress", "Penson Financial", "Schwab", "Scottrade", "Terra Nova-MB", "Tradestation", "Matched Trades", "Interactive Brokers Daily"})
        Me.btypecombo.Location = New System.Drawing.Point(284, 181)
        Me.btypecombo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btypecombo.Name = "btypecombo"
        Me.btypecombo.Size = New System.Drawing.Size(164, 21)
        Me.btypecombo.TabIndex = 8
        Me.btypecombo.Text = "Generic Import"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel2.Location = New System.Drawing.Point(244, 4)
        Me.KryptonLabel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(218, 22)
        Me.KryptonLabel2.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel2.TabIndex = 2
        Me.KryptonLabel2.Text = "Enter your file information"
        Me.KryptonLabel2.Values.ExtraText = ""
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "Enter your file information"
        '
        'KryptonButton7
        '
        Me.KryptonButton7.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.KryptonButton7.Location = New System.Drawing.Point(482, 225)
        Me.KryptonButton7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(90, 36)
        Me.KryptonButton7.TabIndex = 7
        Me.KryptonButton7.Text = "Open"
        Me.KryptonButton7.Values.ExtraText = ""
        Me.KryptonButton7.Values.Image = CType(resources.GetObject("KryptonButton7.Values.Image"), System.Drawing.Image)
        Me.KryptonButton7.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton7.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton7.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton7.Values.Text = "Open"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Enabled = False
        Me.KryptonTextBox1.Location = New System.Drawing.Point(284, 79)
        Me.KryptonTextBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(164, 20)
        Me.KryptonTextBox1.TabIndex = 1
        Me.KryptonTextBox1.Text = "Portfolio1"
        '
        'KryptonTextBox2
        '
        Me.KryptonTextBox2.Location = New System.Drawing.Point(284, 225)
        Me.KryptonTextBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox2.Name = "KryptonTextBox2"
        Me.KryptonTextBox2.Size = New System.Drawing.Size(164, 20)
        Me.KryptonTextBox2.TabIndex = 6
        Me.KryptonTextBox2.Text = "C:\mytrades.xls"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(170, 79)
        Me.KryptonLabel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(105, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Text = "Current portfolio:"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Current portfolio:"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(203, 225)
        Me.KryptonLabel4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(65, 20)
        Me.KryptonLabel4.TabIndex = 5
        Me.KryptonLabel4.Text = "File name:"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "File name:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(187, 131)
        Me.KryptonLabel3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(86, 20)
        Me.KryptonLabel3.TabIndex = 3
        Me.KryptonLabel3.Text = "Your file type:"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "Your file type:"
        '
        'ftypecombo
        '
        Me.ftypecombo.DropDownWidth = 164
        Me.ftypecombo.FormattingEnabled = False
        Me.ftypecombo.Items.AddRange(New Object() {"Excel file", "CSV file", "TXT file", "OFX/QFX  file", "QIF file", "TXF file"})
        Me.ftypecombo.Location = New System.Drawing.Point(284, 127)
        Me.ftypecombo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ftypecombo.Name = "ftypecombo"
        Me.ftypecombo.Size = New System.Drawing.Size(164, 21)
        Me.ftypecombo.TabIndex = 0
        Me.ftypecombo.Text = "Excel file"
        '
        'KryptonPage22
        '
        Me.KryptonPage22.Controls.Add(Me.KryptonPanel1)
        Me.KryptonPage22.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage22.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage22.Name = "KryptonPage22"
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage22.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage22.Size = New System.Drawing.Size(717, 296)
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage22.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage22.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage22.Text = "KryptonPage22"
        Me.KryptonPage22.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage22.UniqueName = "AE5638F7BC854954AE5638F7BC854954"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonTextBox17)
        Me.KryptonPanel1.Controls.Add(Me.KryptonTextBox16)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel34)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel33)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel20)
        Me.KryptonPanel1.Controls.Add(Me.KryptonTextBox15)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel30)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel31)
        Me.KryptonPanel1.Controls.Add(Me.onlinebrkComboBox)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.KryptonPanel1.Size = New System.Drawing.Size(717, 296)
        Me.KryptonPanel1.TabIndex = 9
        '
        'KryptonTextBox17
        '
        Me.KryptonTextBox17.Location = New System.Drawing.Point(275, 211)
        Me.KryptonTextBox17.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox17.Name = "KryptonTextBox17"
        Me.KryptonTextBox17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.KryptonTextBox17.Size = New System.Drawing.Size(164, 20)
        Me.KryptonTextBox17.TabIndex = 12
        Me.KryptonTextBox17.Text = "password"
        Me.KryptonTextBox17.UseSystemPasswordChar = True
        '
        'KryptonTextBox16
        '
        Me.KryptonTextBox16.Location = New System.Drawing.Point(275, 182)
        Me.KryptonTextBox16.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox16.Name = "KryptonTextBox16"
        Me.KryptonTextBox16.Size = New System.Drawing.Size(164, 20)
        Me.KryptonTextBox16.TabIndex = 11
        Me.KryptonTextBox16.Text = "ABC1234"
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.Location = New System.Drawing.Point(188, 216)
        Me.KryptonLabel34.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(65, 20)
        Me.KryptonLabel34.TabIndex = 10
        Me.KryptonLabel34.Text = "Password:"
        Me.KryptonLabel34.Values.ExtraText = ""
        Me.KryptonLabel34.Values.Image = Nothing
        Me.KryptonLabel34.Values.Text = "Password:"
        '
        'KryptonLabel33
        '
        Me.KryptonLabel33.Location = New System.Drawing.Point(203, 182)
        Me.KryptonLabel33.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel33.Name = "KryptonLabel33"
        Me.KryptonLabel33.Size = New System.Drawing.Size(51, 20)
        Me.KryptonLabel33.TabIndex = 9
        Me.KryptonLabel33.Text = "User id:"
        Me.KryptonLabel33.Values.ExtraText = ""
        Me.KryptonLabel33.Values.Image = Nothing
        Me.KryptonLabel33.Values.Text = "User id:"
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.AlternateSheet
        Me.KryptonLabel20.Location = New System.Drawing.Point(235, 17)
        Me.KryptonLabel20.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(335, 29)
        Me.KryptonLabel20.TabIndex = 7
        Me.KryptonLabel20.Text = "Enter your online broker information"
        Me.KryptonLabel20.Values.ExtraText = ""
        Me.KryptonLabel20.Values.Image = Nothing
        Me.KryptonLabel20.Values.Text = "Enter your online broker information"
        '
        'KryptonTextBox15
        '
        Me.KryptonTextBox15.Enabled = False
        Me.KryptonTextBox15.Location = New System.Drawing.Point(275, 107)
        Me.KryptonTextBox15.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox15.Name = "KryptonTextBox15"
        Me.KryptonTextBox15.Size = New System.Drawing.Size(164, 20)
        Me.KryptonTextBox15.TabIndex = 6
        Me.KryptonTextBox15.Text = "Portfolio1"
        '
        'KryptonLabel30
        '
        Me.KryptonLabel30.Location = New System.Drawing.Point(157, 109)
        Me.KryptonLabel30.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel30.Name = "KryptonLabel30"
        Me.KryptonLabel30.Size = New System.Drawing.Size(105, 20)
        Me.KryptonLabel30.TabIndex = 5
        Me.KryptonLabel30.Text = "Current portfolio:"
        Me.KryptonLabel30.Values.ExtraText = ""
        Me.KryptonLabel30.Values.Image = Nothing
        Me.KryptonLabel30.Values.Text = "Current portfolio:"
        '
        'KryptonLabel31
        '
        Me.KryptonLabel31.Location = New System.Drawing.Point(142, 147)
        Me.KryptonLabel31.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel31.Name = "KryptonLabel31"
        Me.KryptonLabel31.Size = New System.Drawing.Size(117, 20)
        Me.KryptonLabel31.TabIndex = 8
        Me.KryptonLabel31.Text = "Your Online Broker:"
        Me.KryptonLabel31.Values.ExtraText = ""
        Me.KryptonLabel31.Values.Image = Nothing
        Me.KryptonLabel31.Values.Text = "Your Online Broker:"
        '
        'onlinebrkComboBox
        '
        Me.onlinebrkComboBox.DropDownWidth = 164
        Me.onlinebrkComboBox.FormattingEnabled = False
        Me.onlinebrkComboBox.Items.AddRange(New Object() {"Ameritrade", "BOA Investments", "E-trade", "Fidelity Investments", "Harrisdirect", "OptionsXpress", "Penson", "Schwab", "Scottrade", "TD Waterhouse", "TradeStation", "Vanguard", "Merrill Lynch", "UBS", "Morganstanley"})
        Me.onlinebrkComboBox.Location = New System.Drawing.Point(275, 142)
        Me.onlinebrkComboBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.onlinebrkComboBox.Name = "onlinebrkComboBox"
        Me.onlinebrkComboBox.Size = New System.Drawing.Size(164, 21)
        Me.onlinebrkComboBox.TabIndex = 4
        Me.onlinebrkComboBox.Text = "Ameritrade"
        '
        'KryptonPage2
        '
        Me.KryptonPage2.Controls.Add(Me.KryptonSplitContainer6)
        Me.KryptonPage2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage2.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage2.Name = "KryptonPage2"
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage2.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage2.Size = New System.Drawing.Size(728, 371)
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage2.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage2.Text = "Map Your File"
        Me.KryptonPage2.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage2.UniqueName = "4D2413048D874E784D2413048D874E78"
        '
        'KryptonSplitContainer6
        '
        Me.KryptonSplitContainer6.ContainerBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.InputControlError
        Me.KryptonSplitContainer6.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer6.Name = "KryptonSplitContainer6"
        Me.KryptonSplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer6.Panel1
        '
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.impnav2)
        '
        '
        '
        Me.KryptonSplitContainer6.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        '
        'KryptonSplitContainer6.Panel2
        '
        Me.KryptonSplitContainer6.Panel2.Controls.Add(Me.actionCheckBox)
        '
        '
        '
        Me.KryptonSplitContainer6.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.KryptonSplitContainer6.Size = New System.Drawing.Size(728, 371)
        Me.KryptonSplitContainer6.SplitterDistance = 316
        Me.KryptonSplitContainer6.TabIndex = 4
        '
        'impnav2
        '
        '
        '
        '
        Me.impnav2.Button.CloseButton.ExtraText = ""
        Me.impnav2.Button.CloseButton.Image = Nothing
        Me.impnav2.Button.CloseButton.Text = ""
        Me.impnav2.Button.CloseButton.UniqueName = "C4E0B56F88514495C4E0B56F88514495"
        '
        '
        '
        Me.impnav2.Button.ContextButton.ExtraText = ""
        Me.impnav2.Button.ContextButton.Image = Nothing
        Me.impnav2.Button.ContextButton.Text = ""
        Me.impnav2.Button.ContextButton.UniqueName = "939F29F8737D4509939F29F8737D4509"
        '
        '
        '
        Me.impnav2.Button.NextButton.ExtraText = ""
        Me.impnav2.Button.NextButton.Image = Nothing
        Me.impnav2.Button.NextButton.Text = ""
        Me.impnav2.Button.NextButton.UniqueName = "88001695262D4ABD88001695262D4ABD"
        '
        '
        '
        Me.impnav2.Button.PreviousButton.ExtraText = ""
        Me.impnav2.Button.PreviousButton.Image = Nothing
        Me.impnav2.Button.PreviousButton.Text = ""
        Me.impnav2.Button.PreviousButton.UniqueName = "82E6C68FA70F435F82E6C68FA70F435F"
        Me.impnav2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.impnav2.Header.HeaderValuesPrimary.Description = ""
        Me.impnav2.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.impnav2.Header.HeaderValuesPrimary.Image = Nothing
        '
        '
        '
        Me.impnav2.Header.HeaderValuesSecondary.Description = ""
        Me.impnav2.Header.HeaderValuesSecondary.Heading = " "
        Me.impnav2.Header.HeaderValuesSecondary.Image = Nothing
        Me.impnav2.Location = New System.Drawing.Point(0, 0)
        Me.impnav2.Name = "impnav2"
        Me.impnav2.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroup
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav2.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav2.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.Filepage, Me.Onlinepage, Me.fimport1})
        Me.impnav2.SelectedIndex = 2
        Me.impnav2.Size = New System.Drawing.Size(728, 316)
        Me.impnav2.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav2.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav2.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav2.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav2.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav2.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav2.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav2.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.impnav2.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav2.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.impnav2.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav2.TabIndex = 4
        Me.impnav2.Text = "KryptonNavigator2"
        '
        'Filepage
        '
        Me.Filepage.Controls.Add(Me.mapgrid)
        Me.Filepage.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Filepage.Name = "Filepage"
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Filepage.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Filepage.Size = New System.Drawing.Size(717, 296)
        Me.Filepage.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Filepage.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Filepage.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Filepage.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Filepage.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Filepage.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Filepage.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Filepage.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.Filepage.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
    End Sub
End Class
