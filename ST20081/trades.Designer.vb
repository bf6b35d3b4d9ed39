<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trades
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(trades))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.bcommtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.bdate = New System.Windows.Forms.DateTimePicker
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.bfeetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.bprisetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.scommtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.selldatelbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.sdate = New System.Windows.Forms.DateTimePicker
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.sfeetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.sprisetxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton32 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton34 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.actionCombo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.sharestxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.symtxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel65 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.portid_txt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.dbfiletxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lottxt = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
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
        Me.KryptonPanel.Size = New System.Drawing.Size(738, 407)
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
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonButton32)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonButton34)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.actionCombo)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.sharestxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.symtxt)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel65)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel64)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonLabel62)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(738, 407)
        Me.KryptonHeaderGroup1.TabIndex = 0
        Me.KryptonHeaderGroup1.Text = "Close Trade"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Close Trade"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'KryptonHeaderGroup3
        '
        Me.KryptonHeaderGroup3.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.KryptonHeaderGroup3.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(30, 113)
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
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(323, 181)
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
        Me.bcommtxt.Location = New System.Drawing.Point(176, 82)
        Me.bcommtxt.Name = "bcommtxt"
        Me.bcommtxt.Size = New System.Drawing.Size(100, 22)
        Me.bcommtxt.TabIndex = 80
        Me.bcommtxt.Text = "0.0"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel6.Location = New System.Drawing.Point(41, 13)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(64, 25)
        Me.KryptonLabel6.TabIndex = 72
        Me.KryptonLabel6.Text = "Buy  Date"
        Me.KryptonLabel6.Values.ExtraText = ""
        Me.KryptonLabel6.Values.Image = Nothing
        Me.KryptonLabel6.Values.Text = "Buy  Date"
        '
        'bdate
        '
        Me.bdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.bdate.Location = New System.Drawing.Point(176, 14)
        Me.bdate.Name = "bdate"
        Me.bdate.Size = New System.Drawing.Size(100, 20)
        Me.bdate.TabIndex = 74
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Checked = True
        Me.KryptonRadioButton3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(44, 54)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(104, 25)
        Me.KryptonRadioButton3.TabIndex = 75
        Me.KryptonRadioButton3.Text = "Price per Share"
        Me.KryptonRadioButton3.Values.ExtraText = ""
        Me.KryptonRadioButton3.Values.Image = Nothing
        Me.KryptonRadioButton3.Values.Text = "Price per Share"
        '
        'bfeetxt
        '
        Me.bfeetxt.Location = New System.Drawing.Point(176, 110)
        Me.bfeetxt.Name = "bfeetxt"
        Me.bfeetxt.Size = New System.Drawing.Size(100, 22)
        Me.bfeetxt.TabIndex = 81
        Me.bfeetxt.Text = "0"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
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
        Me.bprisetxt.Location = New System.Drawing.Point(176, 54)
        Me.bprisetxt.Name = "bprisetxt"
        Me.bprisetxt.Size = New System.Drawing.Size(100, 22)
        Me.bprisetxt.TabIndex = 79
        Me.bprisetxt.Text = "23.345"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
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
        Me.KryptonHeaderGroup2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.KryptonHeaderGroup2.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(415, 113)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.scommtxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.selldatelbl)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sdate)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonRadioButton2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sfeetxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.sprisetxt)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(318, 181)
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
        Me.scommtxt.Location = New System.Drawing.Point(172, 85)
        Me.scommtxt.Name = "scommtxt"
        Me.scommtxt.Size = New System.Drawing.Size(100, 22)
        Me.scommtxt.TabIndex = 80
        Me.scommtxt.Text = "0.0"
        '
        'selldatelbl
        '
        Me.selldatelbl.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.selldatelbl.Location = New System.Drawing.Point(41, 13)
        Me.selldatelbl.Name = "selldatelbl"
        Me.selldatelbl.Size = New System.Drawing.Size(62, 25)
        Me.selldatelbl.TabIndex = 72
        Me.selldatelbl.Text = "Sell  Date"
        Me.selldatelbl.Values.ExtraText = ""
        Me.selldatelbl.Values.Image = Nothing
        Me.selldatelbl.Values.Text = "Sell  Date"
        '
        'sdate
        '
        Me.sdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdate.Location = New System.Drawing.Point(172, 13)
        Me.sdate.Name = "sdate"
        Me.sdate.Size = New System.Drawing.Size(100, 20)
        Me.sdate.TabIndex = 74
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Checked = True
        Me.KryptonRadioButton2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(44, 54)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(104, 25)
        Me.KryptonRadioButton2.TabIndex = 75
        Me.KryptonRadioButton2.Text = "Price per Share"
        Me.KryptonRadioButton2.Values.ExtraText = ""
        Me.KryptonRadioButton2.Values.Image = Nothing
        Me.KryptonRadioButton2.Values.Text = "Price per Share"
        '
        'sfeetxt
        '
        Me.sfeetxt.Location = New System.Drawing.Point(172, 113)
        Me.sfeetxt.Name = "sfeetxt"
        Me.sfeetxt.Size = New System.Drawing.Size(100, 22)
        Me.sfeetxt.TabIndex = 81
        Me.sfeetxt.Text = "0"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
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
        Me.sprisetxt.Location = New System.Drawing.Point(172, 57)
        Me.sprisetxt.Name = "sprisetxt"
        Me.sprisetxt.Size = New System.Drawing.Size(100, 22)
        Me.sprisetxt.TabIndex = 79
        Me.sprisetxt.Text = "23.345"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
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
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonLabel4.Location = New System.Drawing.Point(277, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(108, 27)
        Me.KryptonLabel4.TabIndex = 83
        Me.KryptonLabel4.Text = "Close Trade"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "Close Trade"
        '
        'KryptonButton32
        '
        Me.KryptonButton32.Location = New System.Drawing.Point(210, 326)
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
        Me.KryptonButton34.Location = New System.Drawing.Point(333, 324)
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
        Me.actionCombo.Location = New System.Drawing.Point(116, 77)
        Me.actionCombo.Name = "actionCombo"
        Me.actionCombo.Size = New System.Drawing.Size(121, 22)
        Me.actionCombo.TabIndex = 66
        Me.actionCombo.Text = "Closed Long"
        '
        'sharestxt
        '
        Me.sharestxt.Location = New System.Drawing.Point(415, 78)
        Me.sharestxt.Name = "sharestxt"
        Me.sharestxt.Size = New System.Drawing.Size(100, 22)
        Me.sharestxt.TabIndex = 60
        Me.sharestxt.Text = "100"
        '
        'symtxt
        '
        Me.symtxt.Location = New System.Drawing.Point(123, 40)
        Me.symtxt.Name = "symtxt"
        Me.symtxt.Size = New System.Drawing.Size(100, 22)
        Me.symtxt.TabIndex = 59
        Me.symtxt.Text = "CSCO"
        '
        'KryptonLabel65
        '
        Me.KryptonLabel65.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel65.Location = New System.Drawing.Point(317, 78)
        Me.KryptonLabel65.Name = "KryptonLabel65"
        Me.KryptonLabel65.Size = New System.Drawing.Size(47, 25)
        Me.KryptonLabel65.TabIndex = 54
        Me.KryptonLabel65.Text = "Shares"
        Me.KryptonLabel65.Values.ExtraText = ""
        Me.KryptonLabel65.Values.Image = Nothing
        Me.KryptonLabel65.Values.Text = "Shares"
        '
        'KryptonLabel64
        '
        Me.KryptonLabel64.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel64.Location = New System.Drawing.Point(40, 75)
        Me.KryptonLabel64.Name = "KryptonLabel64"
        Me.KryptonLabel64.Size = New System.Drawing.Size(47, 25)
        Me.KryptonLabel64.TabIndex = 53
        Me.KryptonLabel64.Text = "Action"
        Me.KryptonLabel64.Values.ExtraText = ""
        Me.KryptonLabel64.Values.Image = Nothing
        Me.KryptonLabel64.Values.Text = "Action"
        '
        'KryptonLabel62
        '
        Me.KryptonLabel62.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel62.Location = New System.Drawing.Point(41, 39)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(52, 25)
        Me.KryptonLabel62.TabIndex = 51
        Me.KryptonLabel62.Text = "Symbol"
        Me.KryptonLabel62.Values.ExtraText = ""
        Me.KryptonLabel62.Values.Image = Nothing
        Me.KryptonLabel62.Values.Text = "Symbol"
        '
        'portid_txt
        '
        Me.portid_txt.Location = New System.Drawing.Point(574, 311)
        Me.portid_txt.Name = "portid_txt"
        Me.portid_txt.Size = New System.Drawing.Size(100, 22)
        Me.portid_txt.TabIndex = 89
        Me.portid_txt.Text = "KryptonTextBox1"
        Me.portid_txt.Visible = False
        '
        'dbfiletxt
        '
        Me.dbfiletxt.Location = New System.Drawing.Point(574, 339)
        Me.dbfiletxt.Name = "dbfiletxt"
        Me.dbfiletxt.Size = New System.Drawing.Size(100, 22)
        Me.dbfiletxt.TabIndex = 90
        Me.dbfiletxt.Text = "KryptonTextBox2"
        Me.dbfiletxt.Visible = False
        '
        'lottxt
        '
        Me.lottxt.Location = New System.Drawing.Point(574, 23)
        Me.lottxt.Name = "lottxt"
        Me.lottxt.Size = New System.Drawing.Size(100, 22)
        Me.lottxt.TabIndex = 91
        Me.lottxt.Text = "KryptonTextBox1"
        Me.lottxt.Visible = False
        '
        'trades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 407)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Name = "trades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Closing Trades"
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
    Friend WithEvents KryptonButton32 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton34 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents actionCombo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents sharestxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents symtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel65 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel64 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel62 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents sfeetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents scommtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents sprisetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents sdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents selldatelbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents bcommtxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents bdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents KryptonRadioButton3 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents bfeetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents bprisetxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents dbfiletxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents portid_txt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lottxt As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
