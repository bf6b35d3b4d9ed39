Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTradeAdjustmentPages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonLabel84.TabIndex = 18
        Me.KryptonLabel84.Text = resources.GetString("KryptonLabel84.Text")
        Me.KryptonLabel84.Values.ExtraText = ""
        Me.KryptonLabel84.Values.Image = Nothing
        Me.KryptonLabel84.Values.Text = resources.GetString("KryptonLabel84.Values.Text")
        Me.mtmyeartxt.Location = New System.Drawing.Point(377, 122)
        Me.mtmyeartxt.Name = "mtmyeartxt"
        Me.mtmyeartxt.Size = New System.Drawing.Size(100, 20)
        Me.mtmyeartxt.TabIndex = 17
        Me.mtmyeartxt.Text = "2010"
        Me.KryptonLabel83.Location = New System.Drawing.Point(82, 125)
        Me.KryptonLabel83.Name = "KryptonLabel83"
        Me.KryptonLabel83.Size = New System.Drawing.Size(248, 20)
        Me.KryptonLabel83.TabIndex = 16
        Me.KryptonLabel83.Text = "Enter Tax Year to find closing rices for MTM"
        Me.KryptonLabel83.Values.ExtraText = ""
        Me.KryptonLabel83.Values.Image = Nothing
        Me.KryptonLabel83.Values.Text = "Enter Tax Year to find closing rices for MTM"
        Me.KryptonLinkLabel8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLinkLabel8.Location = New System.Drawing.Point(257, 25)
        Me.KryptonLinkLabel8.Name = "KryptonLinkLabel8"
        Me.KryptonLinkLabel8.Size = New System.Drawing.Size(251, 29)
        Me.KryptonLinkLabel8.TabIndex = 15
        Me.KryptonLinkLabel8.Text = "Mark to Market accounting "
        Me.KryptonLinkLabel8.Values.ExtraText = ""
        Me.KryptonLinkLabel8.Values.Image = Nothing
        Me.KryptonLinkLabel8.Values.Text = "Mark to Market accounting "
        '
        'KryptonPage43
        '
        Me.KryptonPage43.Controls.Add(Me.KryptonSplitContainer17)
        Me.KryptonPage43.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage43.Name = "KryptonPage43"
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.Size = New System.Drawing.Size(743, 402)
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage43.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage43.Text = "MTM Prices"
        Me.KryptonPage43.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage43.UniqueName = "32A1B935AEA6424332A1B935AEA64243"
        '
        'KryptonSplitContainer17
        '
        Me.KryptonSplitContainer17.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer17.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer17.IsSplitterFixed = True
        Me.KryptonSplitContainer17.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer17.Name = "KryptonSplitContainer17"
        Me.KryptonSplitContainer17.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer17.Panel1
        '
        Me.KryptonSplitContainer17.Panel1.Controls.Add(Me.KryptonButton38)
        Me.KryptonSplitContainer17.Panel1.Controls.Add(Me.KryptonLabel85)
        Me.KryptonSplitContainer17.Panel1.Controls.Add(Me.KryptonButton37)
        Me.KryptonSplitContainer17.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderSecondary
        '
        'KryptonSplitContainer17.Panel2
        '
        Me.KryptonSplitContainer17.Panel2.Controls.Add(Me.mtmGrid)
        Me.KryptonSplitContainer17.Size = New System.Drawing.Size(743, 402)
        Me.KryptonSplitContainer17.SplitterDistance = 39
        Me.KryptonSplitContainer17.TabIndex = 1
        '
        'KryptonButton38
        '
        Me.KryptonButton38.Location = New System.Drawing.Point(249, 6)
        Me.KryptonButton38.Name = "KryptonButton38"
        Me.KryptonButton38.Size = New System.Drawing.Size(155, 30)
        Me.KryptonButton38.TabIndex = 3
        Me.KryptonButton38.Text = "Apply MTM prices  "
        Me.KryptonButton38.Values.ExtraText = ""
        Me.KryptonButton38.Values.Image = Nothing
        Me.KryptonButton38.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton38.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton38.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton38.Values.Text = "Apply MTM prices  "
        '
        'KryptonLabel85
        '
        Me.KryptonLabel85.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel85.Location = New System.Drawing.Point(461, 4)
        Me.KryptonLabel85.Name = "KryptonLabel85"
        Me.KryptonLabel85.Size = New System.Drawing.Size(100, 29)
        Me.KryptonLabel85.TabIndex = 2
        Me.KryptonLabel85.Text = "MTM Info"
        Me.KryptonLabel85.Values.ExtraText = ""
        Me.KryptonLabel85.Values.Image = Nothing
        Me.KryptonLabel85.Values.Text = "MTM Info"
        Me.KryptonLabel85.Visible = False
        '
        'KryptonButton37
        '
        Me.KryptonButton37.Location = New System.Drawing.Point(12, 3)
        Me.KryptonButton37.Name = "KryptonButton37"
        Me.KryptonButton37.Size = New System.Drawing.Size(195, 33)
        Me.KryptonButton37.TabIndex = 0
        Me.KryptonButton37.Text = "Download  Year End close Price"
        Me.KryptonButton37.Values.ExtraText = ""
        Me.KryptonButton37.Values.Image = Nothing
        Me.KryptonButton37.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton37.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton37.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton37.Values.Text = "Download  Year End close Price"
        '
        'mtmGrid
        '
        Me.mtmGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.Column9, Me.DataGridViewTextBoxColumn4, Me.Column8, Me.Column10, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.mtmGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.mtmGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mtmGrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.mtmGrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.mtmGrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mtmGrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mtmGrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mtmGrid.Location = New System.Drawing.Point(0, 0)
        Me.mtmGrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mtmGrid.Name = "mtmGrid"
        Me.mtmGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.mtmGrid.Size = New System.Drawing.Size(743, 358)
        Me.mtmGrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.mtmGrid.TabIndex = 1
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Symbol"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Seq_num"
        Me.Column9.Name = "Column9"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Date Aquired"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Action"
        Me.Column8.Name = "Column8"
        '
        'Column10
        '
        Me.Column10.HeaderText = "is_option"
        Me.Column10.Name = "Column10"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aquired Price"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Year End Price"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'KryptonPage41
        '
        Me.KryptonPage41.Controls.Add(Me.KryptonLabel88)
        Me.KryptonPage41.Controls.Add(Me.KryptonLabel87)
        Me.KryptonPage41.Controls.Add(Me.KryptonLabel86)
        Me.KryptonPage41.Controls.Add(Me.KryptonButton36)
        Me.KryptonPage41.Controls.Add(Me.KryptonCheckBox3)
        Me.KryptonPage41.Controls.Add(Me.KryptonCheckBox2)
        Me.KryptonPage41.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage41.Name = "KryptonPage41"
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.Size = New System.Drawing.Size(745, 429)
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage41.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage41.Text = "Shortsales"
        Me.KryptonPage41.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage41.UniqueName = "B2810F688BF74A30B2810F688BF74A30"
        '
        'KryptonLabel88
        '
        Me.KryptonLabel88.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonLabel88.Location = New System.Drawing.Point(10, 240)
        Me.KryptonLabel88.Name = "KryptonLabel88"
        Me.KryptonLabel88.Size = New System.Drawing.Size(768, 53)
        Me.KryptonLabel88.TabIndex = 5
        Me.KryptonLabel88.Text = "Convert same day Short Sales to Long is successful, click on matched trades buttom" & _
            " on " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the left screen to check your Trades"
        Me.KryptonLabel88.Values.ExtraText = ""
        Me.KryptonLabel88.Values.Image = Nothing
        Me.KryptonLabel88.Values.Text = "Convert same day Short Sales to Long is successful, click on matched trades buttom" & _
            " on " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the left screen to check your Trades"
        '
        'KryptonLabel87
        '
        Me.KryptonLabel87.Location = New System.Drawing.Point(244, 26)
        Me.KryptonLabel87.Name = "KryptonLabel87"
        Me.KryptonLabel87.Size = New System.Drawing.Size(330, 20)
        Me.KryptonLabel87.TabIndex = 4
        Me.KryptonLabel87.Text = "Please run the match trades before running the conversion "
        Me.KryptonLabel87.Values.ExtraText = ""
        Me.KryptonLabel87.Values.Image = Nothing
        Me.KryptonLabel87.Values.Text = "Please run the match trades before running the conversion "
        '
        'KryptonLabel86
        '
        Me.KryptonLabel86.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel86.Location = New System.Drawing.Point(152, 3)
        Me.KryptonLabel86.Name = "KryptonLabel86"
        Me.KryptonLabel86.Size = New System.Drawing.Size(517, 29)
        Me.KryptonLabel86.TabIndex = 3
        Me.KryptonLabel86.Text = "Check the following options to convert short sales to long"
        Me.KryptonLabel86.Values.ExtraText = ""
        Me.KryptonLabel86.Values.Image = Nothing
        Me.KryptonLabel86.Values.Text = "Check the following options to convert short sales to long"
        '
        'KryptonButton36
        '
        Me.KryptonButton36.Location = New System.Drawing.Point(314, 169)
        Me.KryptonButton36.Name = "KryptonButton36"
        Me.KryptonButton36.Size = New System.Drawing.Size(133, 35)
        Me.KryptonButton36.TabIndex = 2
        Me.KryptonButton36.Text = "Start conversion"
        Me.KryptonButton36.Values.ExtraText = ""
        Me.KryptonButton36.Values.Image = Nothing
        Me.KryptonButton36.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton36.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton36.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton36.Values.Text = "Start conversion"
        '
        'KryptonCheckBox3
        '
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(287, 133)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(191, 20)
        Me.KryptonCheckBox3.TabIndex = 1
        Me.KryptonCheckBox3.Text = "Convert all Short Sales to Long "
        Me.KryptonCheckBox3.Values.ExtraText = ""
        Me.KryptonCheckBox3.Values.Image = Nothing
        Me.KryptonCheckBox3.Values.Text = "Convert all Short Sales to Long "
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.Checked = True
        Me.KryptonCheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(287, 86)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(230, 20)
        Me.KryptonCheckBox2.TabIndex = 0
        Me.KryptonCheckBox2.Text = "Convert same day Short Sales to Long "
        Me.KryptonCheckBox2.Values.ExtraText = ""
        Me.KryptonCheckBox2.Values.Image = Nothing
        Me.KryptonCheckBox2.Values.Text = "Convert same day Short Sales to Long "
        '
        'KryptonPage44
        '
        Me.KryptonPage44.Controls.Add(Me.KryptonSplitContainer18)
        Me.KryptonPage44.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonPage44.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage44.Name = "KryptonPage44"
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.Size = New System.Drawing.Size(745, 429)
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage44.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage44.Text = "Exercise/Assign"
        Me.KryptonPage44.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage44.UniqueName = "3585FFB8834C46F03585FFB8834C46F0"
        '
        'KryptonSplitContainer18
        '
        Me.KryptonSplitContainer18.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer18.Location = New System.Drawing.Point(0, 78)
        Me.KryptonSplitContainer18.Name = "KryptonSplitContainer18"
        Me.KryptonSplitContainer18.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer18.Panel1
        '
        Me.KryptonSplitContainer18.Panel1.Controls.Add(Me.KryptonGroup6)
        Me.KryptonSplitContainer18.Panel1.Controls.Add(Me.assignopt)
        Me.KryptonSplitContainer18.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        '
        'KryptonSplitContainer18.Panel2
        '
        Me.KryptonSplitContainer18.Panel2.Controls.Add(Me.assignstock)
        Me.KryptonSplitContainer18.Size = New System.Drawing.Size(745, 351)
        Me.KryptonSplitContainer18.SplitterDistance = 186
        Me.KryptonSplitContainer18.TabIndex = 4
        '
        'KryptonGroup6
        '
        Me.KryptonGroup6.AutoSize = True
        Me.KryptonGroup6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonGroup6.Location = New System.Drawing.Point(0, 141)
        Me.KryptonGroup6.Name = "KryptonGroup6"
        '
        'KryptonGroup6.Panel
        '
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonButton42)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonButton41)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonButton40)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonTextBox47)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonTextBox46)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonLabel96)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonLabel95)
        Me.KryptonGroup6.Size = New System.Drawing.Size(745, 45)
        Me.KryptonGroup6.TabIndex = 3
        '
        'KryptonButton42
        '
        Me.KryptonButton42.Location = New System.Drawing.Point(643, 15)
        Me.KryptonButton42.Name = "KryptonButton42"
        Me.KryptonButton42.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton42.TabIndex = 7
        Me.KryptonButton42.Text = "Finish"
        Me.KryptonButton42.Values.ExtraText = ""
        Me.KryptonButton42.Values.Image = Nothing
        Me.KryptonButton42.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton42.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton42.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton42.Values.Text = "Finish"
        '
        'KryptonButton41
        '
        Me.KryptonButton41.Location = New System.Drawing.Point(12, 15)
        Me.KryptonButton41.Name = "KryptonButton41"
        Me.KryptonButton41.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton41.TabIndex = 6
        Me.KryptonButton41.Text = "Help"
        Me.KryptonButton41.Values.ExtraText = ""
        Me.KryptonButton41.Values.Image = Nothing
        Me.KryptonButton41.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton41.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton41.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton41.Values.Text = "Help"
        '
        'KryptonButton40
        '
        Me.KryptonButton40.Location = New System.Drawing.Point(526, 15)
        Me.KryptonButton40.Name = "KryptonButton40"
        Me.KryptonButton40.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton40.TabIndex = 5
        Me.KryptonButton40.Text = "Exercise/Assign"
        Me.KryptonButton40.Values.ExtraText = ""
        Me.KryptonButton40.Values.Image = Nothing
        Me.KryptonButton40.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton40.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton40.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton40.Values.Text = "Exercise/Assign"
        '
        'KryptonTextBox47
        '
        Me.KryptonTextBox47.Location = New System.Drawing.Point(432, 19)
        Me.KryptonTextBox47.Name = "KryptonTextBox47"
        Me.KryptonTextBox47.Size = New System.Drawing.Size(69, 20)
        Me.KryptonTextBox47.TabIndex = 4
        Me.KryptonTextBox47.Text = "100"
        '
        'KryptonTextBox46
        '
        Me.KryptonTextBox46.Location = New System.Drawing.Point(253, 18)
        Me.KryptonTextBox46.Name = "KryptonTextBox46"
        Me.KryptonTextBox46.Size = New System.Drawing.Size(60, 20)
        Me.KryptonTextBox46.TabIndex = 3
        Me.KryptonTextBox46.Text = "1"
        '
        'KryptonLabel96
        '
        Me.KryptonLabel96.Location = New System.Drawing.Point(333, 19)
        Me.KryptonLabel96.Name = "KryptonLabel96"
        Me.KryptonLabel96.Size = New System.Drawing.Size(84, 20)
        Me.KryptonLabel96.TabIndex = 2
        Me.KryptonLabel96.Text = "Stock Qantity"
        Me.KryptonLabel96.Values.ExtraText = ""
        Me.KryptonLabel96.Values.Image = Nothing
        Me.KryptonLabel96.Values.Text = "Stock Qantity"
        '
        'KryptonLabel95
        '
        Me.KryptonLabel95.Location = New System.Drawing.Point(146, 19)
        Me.KryptonLabel95.Name = "KryptonLabel95"
        Me.KryptonLabel95.Size = New System.Drawing.Size(92, 20)
        Me.KryptonLabel95.TabIndex = 1
        Me.KryptonLabel95.Text = "Option Qantity"
        Me.KryptonLabel95.Values.ExtraText = ""
        Me.KryptonLabel95.Values.Image = Nothing
        Me.KryptonLabel95.Values.Text = "Option Qantity"
        '
        'assignopt
        '
        Me.assignopt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.assignopt.Dock = System.Windows.Forms.DockStyle.Top
        Me.assignopt.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.assignopt.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.assignopt.Location = New System.Drawing.Point(0, 0)
        Me.assignopt.Name = "assignopt"
        Me.assignopt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.assignopt.Size = New System.Drawing.Size(745, 189)
        Me.assignopt.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.assignopt.TabIndex = 1
        '
        'assignstock
        '
        Me.assignstock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.assignstock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.assignstock.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.assignstock.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.assignstock.Location = New System.Drawing.Point(0, 0)
        Me.assignstock.Name = "assignstock"
        Me.assignstock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.assignstock.Size = New System.Drawing.Size(745, 160)
        Me.assignstock.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.assignstock.TabIndex = 2
        '
        'KryptonHeaderGroup3
        '
        Me.KryptonHeaderGroup3.AutoSize = True
        Me.KryptonHeaderGroup3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup2})
        Me.KryptonHeaderGroup3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeaderGroup3.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.KryptonHeaderGroup3.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        '
        'KryptonHeaderGroup3.Panel
        '
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonComboBox10)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonComboBox9)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel93)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel92)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.KryptonLabel91)
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(745, 78)
        Me.KryptonHeaderGroup3.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonHeaderGroup3.TabIndex = 0
        Me.KryptonHeaderGroup3.Text = "Option  Exercise/Assign"
        Me.KryptonHeaderGroup3.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "Option  Exercise/Assign"
        Me.KryptonHeaderGroup3.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup3.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup3.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup3.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup3.ValuesSecondary.Image = Nothing
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecHeaderGroup2.ExtraText = ""
        Me.ButtonSpecHeaderGroup2.Image = Nothing
        Me.ButtonSpecHeaderGroup2.Text = ""
        Me.ButtonSpecHeaderGroup2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowDown
        Me.ButtonSpecHeaderGroup2.UniqueName = "99954AFB2E02434199954AFB2E024341"
        '
        'KryptonComboBox10
        '
        Me.KryptonComboBox10.DropDownWidth = 121
        Me.KryptonComboBox10.FormattingEnabled = False
        Me.KryptonComboBox10.Location = New System.Drawing.Point(461, 14)
        Me.KryptonComboBox10.Name = "KryptonComboBox10"
        Me.KryptonComboBox10.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox10.TabIndex = 5
        Me.KryptonComboBox10.Text = "select option"
        '
        'KryptonComboBox9
        '
        Me.KryptonComboBox9.DropDownWidth = 121
        Me.KryptonComboBox9.FormattingEnabled = False
        Me.KryptonComboBox9.Location = New System.Drawing.Point(130, 14)
        Me.KryptonComboBox9.Name = "KryptonComboBox9"
        Me.KryptonComboBox9.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox9.TabIndex = 4
        Me.KryptonComboBox9.Text = "select stock"
        '
        'KryptonLabel93
        '
        Me.KryptonLabel93.Location = New System.Drawing.Point(367, 14)
        Me.KryptonLabel93.Name = "KryptonLabel93"
        Me.KryptonLabel93.Size = New System.Drawing.Size(95, 20)
        Me.KryptonLabel93.TabIndex = 3
        Me.KryptonLabel93.Text = "Filter By Option"
        Me.KryptonLabel93.Values.ExtraText = ""
        Me.KryptonLabel93.Values.Image = Nothing
        Me.KryptonLabel93.Values.Text = "Filter By Option"
        '
        'KryptonLabel92
        '
        Me.KryptonLabel92.Location = New System.Drawing.Point(76, 42)
        Me.KryptonLabel92.Name = "KryptonLabel92"
        Me.KryptonLabel92.Size = New System.Drawing.Size(6, 2)
        Me.KryptonLabel92.TabIndex = 2
        Me.KryptonLabel92.Values.ExtraText = ""
        Me.KryptonLabel92.Values.Image = Nothing
        Me.KryptonLabel92.Values.Text = ""
        '
        'KryptonLabel91
        '
        Me.KryptonLabel91.Location = New System.Drawing.Point(12, 17)
        Me.KryptonLabel91.Name = "KryptonLabel91"
        Me.KryptonLabel91.Size = New System.Drawing.Size(87, 20)
        Me.KryptonLabel91.TabIndex = 0
        Me.KryptonLabel91.Text = "Filter By Stock"
        Me.KryptonLabel91.Values.ExtraText = ""
        Me.KryptonLabel91.Values.Image = Nothing
        Me.KryptonLabel91.Values.Text = "Filter By Stock"
        '
        'split4
        '
        Me.split4.Cursor = System.Windows.Forms.Cursors.Default
        Me.split4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.split4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.split4.Location = New System.Drawing.Point(0, 0)
        Me.split4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.split4.Name = "split4"
        '
        'split4.Panel1
        '
        Me.split4.Panel1.Controls.Add(Me.KryptonHeaderGroup1)
        '
        'split4.Panel2
        '
        Me.split4.Panel2.Controls.Add(Me.btnsavetrans)
        Me.split4.Panel2.Controls.Add(Me.btnnext)
        Me.split4.Panel2.Controls.Add(Me.btnprev)
        Me.split4.Panel2.Controls.Add(Me.pButton)
        Me.split4.Size = New System.Drawing.Size(734, 79)
        Me.split4.SplitterDistance = 515
        Me.split4.TabIndex = 2
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1})
        Me.KryptonHeaderGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup1.HeaderPositionPrimary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.helptext)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(515, 79)
        Me.KryptonHeaderGroup1.TabIndex = 0
        Me.KryptonHeaderGroup1.Text = "Help"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Help"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.ExtraText = ""
        Me.ButtonSpecHeaderGroup1.Image = Nothing
        Me.ButtonSpecHeaderGroup1.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.ButtonSpec
        Me.ButtonSpecHeaderGroup1.Text = ""
        Me.ButtonSpecHeaderGroup1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowDown
        Me.ButtonSpecHeaderGroup1.UniqueName = "06AA84ADC347482A06AA84ADC347482A"
        '
        'helptext
        '
        Me.helptext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.helptext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helptext.Location = New System.Drawing.Point(0, 0)
        Me.helptext.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
    End Sub

End Class
