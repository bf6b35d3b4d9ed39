Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It should not be modified using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReportsPage()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'umoptgrid
        '
        Me.umoptgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.umoptgrid.Name = "umoptgrid"
        Me.umoptgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.umoptgrid.Size = New System.Drawing.Size(719, 322)
        Me.umoptgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonCustom3
        Me.umoptgrid.TabIndex = 2
        '
        'KryptonPage18
        '
        Me.KryptonPage18.Controls.Add(Me.reportsgroup)
        Me.KryptonPage18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage18.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage18.Name = "KryptonPage18"
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.Size = New System.Drawing.Size(734, 433)
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage18.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage18.Text = "Reports"
        Me.KryptonPage18.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage18.UniqueName = "E5169432391A434EE5169432391A434E"
        '
        'reportsgroup
        '
        Me.reportsgroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reportsgroup.HeaderVisibleSecondary = False
        Me.reportsgroup.Location = New System.Drawing.Point(0, 0)
        Me.reportsgroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.reportsgroup.Name = "reportsgroup"
        '
        'reportsgroup.Panel
        '
        Me.reportsgroup.Panel.Controls.Add(Me.combo8949)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel100)
        Me.reportsgroup.Panel.Controls.Add(Me.AxOneWay2)
        Me.reportsgroup.Panel.Controls.Add(Me.stkonlyCheckBox)
        Me.reportsgroup.Panel.Controls.Add(Me.optonlyCheckBox)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel90)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonCheckBox7)
        Me.reportsgroup.Panel.Controls.Add(Me.schdssntxt)
        Me.reportsgroup.Panel.Controls.Add(Me.schdssnlbl)
        Me.reportsgroup.Panel.Controls.Add(Me.schdNametxt)
        Me.reportsgroup.Panel.Controls.Add(Me.schdnamelbl)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel81)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel80)
        Me.reportsgroup.Panel.Controls.Add(Me.DateTimePicker7)
        Me.reportsgroup.Panel.Controls.Add(Me.DateTimePicker6)
        Me.reportsgroup.Panel.Controls.Add(Me.ProgressBar2)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel42)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonButton15)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonTextBox20)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel41)
        Me.reportsgroup.Panel.Controls.Add(Me.taxTextBox)
        Me.reportsgroup.Panel.Controls.Add(Me.taxComboBox)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonLabel40)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonButton13)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonButton12)
        Me.reportsgroup.Panel.Controls.Add(Me.KryptonButton11)
        Me.reportsgroup.Panel.Controls.Add(Me.leftgroup)
        Me.reportsgroup.Panel.Controls.Add(Me.rightgroup)
        Me.reportsgroup.Size = New System.Drawing.Size(734, 433)
        Me.reportsgroup.StateCommon.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reportsgroup.TabIndex = 3
        Me.reportsgroup.Text = "Simply Track Reports"
        Me.reportsgroup.ValuesPrimary.Description = ""
        Me.reportsgroup.ValuesPrimary.Heading = "Simply Track Reports"
        Me.reportsgroup.ValuesPrimary.Image = CType(resources.GetObject("reportsgroup.ValuesPrimary.Image"), System.Drawing.Image)
        Me.reportsgroup.ValuesSecondary.Description = ""
        Me.reportsgroup.ValuesSecondary.Heading = "Description"
        Me.reportsgroup.ValuesSecondary.Image = Nothing
        '
        'combo8949
        '
        Me.combo8949.DropDownWidth = 121
        Me.combo8949.FormattingEnabled = False
        Me.combo8949.Items.AddRange(New Object() {"A", "B", "C"})
        Me.combo8949.Location = New System.Drawing.Point(456, 86)
        Me.combo8949.Name = "combo8949"
        Me.combo8949.Size = New System.Drawing.Size(121, 21)
        Me.combo8949.TabIndex = 28
        Me.combo8949.Text = "A"
        Me.combo8949.Visible = False
        '
        'KryptonLabel100
        '
        Me.KryptonLabel100.Location = New System.Drawing.Point(183, 90)
        Me.KryptonLabel100.Name = "KryptonLabel100"
        Me.KryptonLabel100.Size = New System.Drawing.Size(257, 20)
        Me.KryptonLabel100.TabIndex = 27
        Me.KryptonLabel100.Text = "Select the Check box at the top of Form 8949"
        Me.KryptonLabel100.Values.ExtraText = ""
        Me.KryptonLabel100.Values.Image = Nothing
        Me.KryptonLabel100.Values.Text = "Select the Check box at the top of Form 8949"
        Me.KryptonLabel100.Visible = False
        '
        'AxOneWay2
        '
        Me.AxOneWay2.Location = New System.Drawing.Point(9, 44)
        Me.AxOneWay2.Name = "AxOneWay2"
        Me.AxOneWay2.OcxState = CType(resources.GetObject("AxOneWay2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWay2.Size = New System.Drawing.Size(75, 23)
        Me.AxOneWay2.TabIndex = 26
        '
        'stkonlyCheckBox
        '
        Me.stkonlyCheckBox.Location = New System.Drawing.Point(132, 359)
        Me.stkonlyCheckBox.Name = "stkonlyCheckBox"
        Me.stkonlyCheckBox.Size = New System.Drawing.Size(236, 20)
        Me.stkonlyCheckBox.TabIndex = 22
        Me.stkonlyCheckBox.Text = "Include only stock trades  in this report"
        Me.stkonlyCheckBox.Values.ExtraText = ""
        Me.stkonlyCheckBox.Values.Image = Nothing
        Me.stkonlyCheckBox.Values.Text = "Include only stock trades  in this report"
        Me.stkonlyCheckBox.Visible = False
        '
        'optonlyCheckBox
        '
        Me.optonlyCheckBox.Location = New System.Drawing.Point(131, 384)
        Me.optonlyCheckBox.Name = "optonlyCheckBox"
        Me.optonlyCheckBox.Size = New System.Drawing.Size(208, 20)
        Me.optonlyCheckBox.TabIndex = 23
        Me.optonlyCheckBox.Text = "Include only options in this report "
        Me.optonlyCheckBox.Values.ExtraText = ""
        Me.optonlyCheckBox.Values.Image = Nothing
        Me.optonlyCheckBox.Values.Text = "Include only options in this report "
        Me.optonlyCheckBox.Visible = False
        '
        'KryptonLabel90
        '
        Me.KryptonLabel90.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel90.Location = New System.Drawing.Point(132, 46)
        Me.KryptonLabel90.Name = "KryptonLabel90"
        Me.KryptonLabel90.Size = New System.Drawing.Size(92, 22)
        Me.KryptonLabel90.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel90.TabIndex = 21
        Me.KryptonLabel90.Text = "As Of Date"
        Me.KryptonLabel90.Values.ExtraText = ""
        Me.KryptonLabel90.Values.Image = Nothing
        Me.KryptonLabel90.Values.Text = "As Of Date"
        Me.KryptonLabel90.Visible = False
        '
        'KryptonCheckBox7
        '
        Me.KryptonCheckBox7.Checked = True
        Me.KryptonCheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KryptonCheckBox7.Location = New System.Drawing.Point(314, 349)
        Me.KryptonCheckBox7.Name = "KryptonCheckBox7"
        Me.KryptonCheckBox7.Size = New System.Drawing.Size(139, 20)
        Me.KryptonCheckBox7.TabIndex = 24
        Me.KryptonCheckBox7.Text = "Include closed trades"
        Me.KryptonCheckBox7.Values.ExtraText = ""
        Me.KryptonCheckBox7.Values.Image = Nothing
        Me.KryptonCheckBox7.Values.Text = "Include closed trades"
        Me.KryptonCheckBox7.Visible = False
        '
        'schdssntxt
        '
        Me.schdssntxt.AcceptsTab = True
        Me.schdssntxt.Location = New System.Drawing.Point(469, 53)
        Me.schdssntxt.Name = "schdssntxt"
        Me.schdssntxt.Size = New System.Drawing.Size(170, 20)
        Me.schdssntxt.TabIndex = 2
        Me.schdssntxt.Visible = False
        '
        'schdssnlbl
        '
        Me.schdssnlbl.Location = New System.Drawing.Point(424, 56)
        Me.schdssnlbl.Name = "schdssnlbl"
        Me.schdssnlbl.Size = New System.Drawing.Size(33, 20)
        Me.schdssnlbl.TabIndex = 19
        Me.schdssnlbl.Text = "SSN"
        Me.schdssnlbl.Values.ExtraText = ""
        Me.schdssnlbl.Values.Image = Nothing
        Me.schdssnlbl.Values.Text = "SSN"
        Me.schdssnlbl.Visible = False
        '
        'schdNametxt
        '
        Me.schdNametxt.AcceptsTab = True
        Me.schdNametxt.Location = New System.Drawing.Point(178, 56)
        Me.schdNametxt.Name = "schdNametxt"
        Me.schdNametxt.Size = New System.Drawing.Size(170, 20)
        Me.schdNametxt.TabIndex = 1
        Me.schdNametxt.Visible = False
        '
        'schdnamelbl
        '
        Me.schdnamelbl.Location = New System.Drawing.Point(106, 59)
        Me.schdnamelbl.Name = "schdnamelbl"
        Me.schdnamelbl.Size = New System.Drawing.Size(72, 20)
        Me.schdnamelbl.TabIndex = 17
        Me.schdnamelbl.Text = "Your Name"
        Me.schdnamelbl.Values.ExtraText = ""
        Me.schdnamelbl.Values.Image = Nothing
        Me.schdnamelbl.Values.Text = "Your Name"
        Me.schdnamelbl.Visible = False
        '
        'KryptonLabel81
        '
        Me.KryptonLabel81.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel81.Location = New System.Drawing.Point(378, 50)
        Me.KryptonLabel81.Name = "KryptonLabel81"
        Me.KryptonLabel81.Size = New System.Drawing.Size(81, 22)
        Me.KryptonLabel81.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel81.TabIndex = 16
        Me.KryptonLabel81.Text = "End Date"
        Me.KryptonLabel81.Values.ExtraText = ""
        Me.KryptonLabel81.Values.Image = Nothing
        Me.KryptonLabel81.Values.Text = "End Date"
        Me.KryptonLabel81.Visible = False
        '
        'KryptonLabel80
        '
        Me.KryptonLabel80.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel80.Location = New System.Drawing.Point(111, 46)
        Me.KryptonLabel80.Name = "KryptonLabel80"
        Me.KryptonLabel80.Size = New System.Drawing.Size(86, 22)
        Me.KryptonLabel80.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel80.TabIndex = 15
        Me.KryptonLabel80.Text = "Start Date"
        Me.KryptonLabel80.Values.ExtraText = ""
        Me.KryptonLabel80.Values.Image = Nothing
        Me.KryptonLabel80.Values.Text = "Start Date"
        Me.KryptonLabel80.Visible = False
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker7.Location = New System.Drawing.Point(494, 50)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker7.TabIndex = 14
        Me.DateTimePicker7.Visible = False
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6.Location = New System.Drawing.Point(230, 50)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker6.TabIndex = 13
        Me.DateTimePicker6.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.White
        Me.ProgressBar2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.ProgressBar2.Location = New System.Drawing.Point(517, 320)
        Me.ProgressBar2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(190, 23)
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 12
        Me.ProgressBar2.Visible = False
        '
        'KryptonLabel42
        '
        Me.KryptonLabel42.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel42.Location = New System.Drawing.Point(258, 7)
        Me.KryptonLabel42.Name = "KryptonLabel42"
        Me.KryptonLabel42.Size = New System.Drawing.Size(255, 22)
        Me.KryptonLabel42.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel42.TabIndex = 11
        Me.KryptonLabel42.Text = "Gains and losses with no wash"
        Me.KryptonLabel42.Values.ExtraText = ""
        Me.KryptonLabel42.Values.Image = Nothing
        Me.KryptonLabel42.Values.Text = "Gains and losses with no wash"
        '
        'KryptonButton15
        '
        Me.KryptonButton15.Location = New System.Drawing.Point(543, 44)
        Me.KryptonButton15.Name = "KryptonButton15"
        Me.KryptonButton15.Size = New System.Drawing.Size(90, 26)
        Me.KryptonButton15.TabIndex = 10
        Me.KryptonButton15.Values.ExtraText = "Open"
        Me.KryptonButton15.Values.Image = CType(resources.GetObject("KryptonButton15.Values.Image"), System.Drawing.Image)
        Me.KryptonButton15.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton15.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton15.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton15.Values.Text = ""
        Me.KryptonButton15.Visible = False
        '
        'KryptonTextBox20
        '
        Me.KryptonTextBox20.Location = New System.Drawing.Point(367, 50)
        Me.KryptonTextBox20.Name = "KryptonTextBox20"
        Me.KryptonTextBox20.Size = New System.Drawing.Size(131, 20)
        Me.KryptonTextBox20.TabIndex = 9
        Me.KryptonTextBox20.Text = "C:\schedule_d.txf"
        Me.KryptonTextBox20.Visible = False
        '
        'KryptonLabel41
        '
        Me.KryptonLabel41.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel41.Location = New System.Drawing.Point(90, 46)
        Me.KryptonLabel41.Name = "KryptonLabel41"
        Me.KryptonLabel41.Size = New System.Drawing.Size(212, 22)
        Me.KryptonLabel41.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel41.TabIndex = 8
        Me.KryptonLabel41.Text = "Export Schedule to TXF file "
        Me.KryptonLabel41.Values.ExtraText = ""
        Me.KryptonLabel41.Values.Image = Nothing
        Me.KryptonLabel41.Values.Text = "Export Schedule to TXF file "
        Me.KryptonLabel41.Visible = False
        '
        'taxTextBox
        '
        Me.taxTextBox.AcceptsTab = True
        Me.taxTextBox.Location = New System.Drawing.Point(367, 20)
        Me.taxTextBox.Name = "taxTextBox"
        Me.taxTextBox.Size = New System.Drawing.Size(62, 20)
        Me.taxTextBox.TabIndex = 7
        Me.taxTextBox.Text = "2012"
        Me.taxTextBox.Visible = False
        '
        'taxComboBox
        '
        Me.taxComboBox.AllowDrop = True
        Me.taxComboBox.DropDownWidth = 121
        Me.taxComboBox.FormattingEnabled = False
        Me.taxComboBox.Location = New System.Drawing.Point(549, 12)
        Me.taxComboBox.Name = "taxComboBox"
        Me.taxComboBox.Size = New System.Drawing.Size(121, 21)
        Me.taxComboBox.TabIndex = 6
        Me.taxComboBox.Text = "2007"
        Me.taxComboBox.Visible = False
        '
        'KryptonLabel40
        '
        Me.KryptonLabel40.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel40.Location = New System.Drawing.Point(182, 16)
        Me.KryptonLabel40.Name = "KryptonLabel40"
        Me.KryptonLabel40.Size = New System.Drawing.Size(129, 22)
        Me.KryptonLabel40.StateCommon.ShortText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel40.TabIndex = 5
        Me.KryptonLabel40.Text = "Select Tax Year"
        Me.KryptonLabel40.Values.ExtraText = ""
        Me.KryptonLabel40.Values.Image = Nothing
        Me.KryptonLabel40.Values.Text = "Select Tax Year"
        Me.KryptonLabel40.Visible = False
        '
        'KryptonButton13
        '
        Me.KryptonButton13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.KryptonButton13.Location = New System.Drawing.Point(314, 303)
        Me.KryptonButton13.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton13.Name = "KryptonButton13"
        Me.KryptonButton13.Size = New System.Drawing.Size(172, 40)
        Me.KryptonButton13.TabIndex = 4
        Me.KryptonButton13.Text = "Run the report"
        Me.KryptonButton13.Values.ExtraText = ""
        Me.KryptonButton13.Values.Image = CType(resources.GetObject("KryptonButton13.Values.Image"), System.Drawing.Image)
        Me.KryptonButton13.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton13.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton13.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton13.Values.ImageStates.ImagePressed = CType(resources.GetObject("KryptonButton13.Values.ImageStates.ImagePressed"), System.Drawing.Image)
        Me.KryptonButton13.Values.Text = "Run the report"
        '
        'KryptonButton12
        '
        Me.KryptonButton12.Location = New System.Drawing.Point(354, 223)
        Me.KryptonButton12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton12.Name = "KryptonButton12"
        Me.KryptonButton12.Size = New System.Drawing.Size(65, 35)
        Me.KryptonButton12.TabIndex = 3
        Me.KryptonButton12.Values.ExtraText = ""
        Me.KryptonButton12.Values.Image = CType(resources.GetObject("KryptonButton12.Values.Image"), System.Drawing.Image)
        Me.KryptonButton12.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton12.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton12.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton12.Values.Text = ""
        '
        'KryptonButton11
        '
        Me.KryptonButton11.Location = New System.Drawing.Point(354, 149)
        Me.KryptonButton11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton11.Name = "KryptonButton11"
        Me.KryptonButton11.Size = New System.Drawing.Size(65, 36)
        Me.KryptonButton11.TabIndex = 2
        Me.KryptonButton11.Values.ExtraText = ""
        Me.KryptonButton11.Values.Image = CType(resources.GetObject("KryptonButton11.Values.Image"), System.Drawing.Image)
        Me.KryptonButton11.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton11.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton11.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton11.Values.Text = ""
        '
        'leftgroup
        '
        Me.leftgroup.HeaderVisibleSecondary = False
        Me.leftgroup.Location = New System.Drawing.Point(132, 123)
        Me.leftgroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.leftgroup.Name = "leftgroup"
        '
        'leftgroup.Panel
        '
        Me.leftgroup.Panel.Controls.Add(Me.Leftlist)
        Me.leftgroup.Size = New System.Drawing.Size(192, 171)
        Me.leftgroup.StateCommon.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leftgroup.TabIndex = 0
        Me.leftgroup.Text = "All Portfolios"
        Me.leftgroup.ValuesPrimary.Description = ""
        Me.leftgroup.ValuesPrimary.Heading = "All Portfolios"
        Me.leftgroup.ValuesPrimary.Image = CType(resources.GetObject("leftgroup.ValuesPrimary.Image"), System.Drawing.Image)
        Me.leftgroup.ValuesSecondary.Description = ""
        Me.leftgroup.ValuesSecondary.Heading = "Description"
        Me.leftgroup.ValuesSecondary.Image = Nothing
        '
        'Leftlist
        '
        Me.Leftlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Leftlist.FormattingEnabled = True
        Me.Leftlist.Items.AddRange(New Object() {"Sample Portfolio"})
        Me.Leftlist.Location = New System.Drawing.Point(0, 0)
        Me.Leftlist.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Leftlist.Name = "Leftlist"
        Me.Leftlist.Size = New System.Drawing.Size(190, 147)
        Me.Leftlist.TabIndex = 0
        '
        'rightgroup
        '
        Me.rightgroup.HeaderVisibleSecondary = False
        Me.rightgroup.Location = New System.Drawing.Point(442, 123)
        Me.rightgroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rightgroup.Name = "rightgroup"
        '
        'rightgroup.Panel
        '
        Me.rightgroup.Panel.Controls.Add(Me.rightlist)
        Me.rightgroup.Size = New System.Drawing.Size(190, 171)
        Me.rightgroup.StateCommon.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rightgroup.TabIndex = 1
        Me.rightgroup.Text = "Include in Reports"
        Me.rightgroup.ValuesPrimary.Description = ""
        Me.rightgroup.ValuesPrimary.Heading = "Include in Reports"
        Me.rightgroup.ValuesPrimary.Image = CType(resources.GetObject("rightgroup.ValuesPrimary.Image"), System.Drawing.Image)
        Me.rightgroup.ValuesSecondary.Description = ""
        Me.rightgroup.ValuesSecondary.Heading = "Description"
        Me.rightgroup.ValuesSecondary.Image = Nothing
        '
        'rightlist
        '
        Me.rightlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rightlist.FormattingEnabled = True
        Me.rightlist.Items.AddRange(New Object() {"Sample Portfolio"})
        Me.rightlist.Location = New System.Drawing.Point(0, 0)
        Me.rightlist.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rightlist.Name = "rightlist"
        Me.rightlist.Size = New System.Drawing.Size(188, 147)
        Me.rightlist.TabIndex = 0
        '
        'KryptonPage25
        '
        Me.KryptonPage25.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage25.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage25.Name = "KryptonPage25"
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.Size = New System.Drawing.Size(723, 410)
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage25.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage25.Text = "Wash Sales"
        Me.KryptonPage25.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage25.UniqueName = "9AEF3E8A58704A0C9AEF3E8A58704A0C"
        '
        'KryptonPage26
        '
        Me.KryptonPage26.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPage26.Controls.Add(Me.btnreport)
        Me.KryptonPage26.Controls.Add(Me.btnmatched_save)
        Me.KryptonPage26.Controls.Add(Me.KryptonButton4)
        Me.KryptonPage26.Controls.Add(Me.KryptonButton3)
        Me.KryptonPage26.Controls.Add(Me.KryptonButton1)
        Me.KryptonPage26.Controls.Add(Me.KryptonButton2)
        Me.KryptonPage26.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage26.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage26.Name = "KryptonPage26"
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.Size = New System.Drawing.Size(723, 407)
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage26.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage26.Text = "KryptonPage26"
        Me.KryptonPage26.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage26.UniqueName = "B6F9B5F2FD0149FAB6F9B5F2FD0149FA"
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel39)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel38)
        Me.KryptonPanel3.Location = New System.Drawing.Point(309, 72)
        Me.KryptonPanel3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.KryptonPanel3.Size = New System.Drawing.Size(423, 71)
        Me.KryptonPanel3.TabIndex = 10
        Me.KryptonPanel3.Visible = False
        '
        'KryptonLabel39
        '
        Me.KryptonLabel39.Location = New System.Drawing.Point(2, 30)
        Me.KryptonLabel39.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel39.Name = "KryptonLabel39"
        Me.KryptonLabel39.Size = New System.Drawing.Size(768, 36)
        Me.KryptonLabel39.TabIndex = 1
        Me.KryptonLabel39.Text = "There are 200 matched trades in stock transaction and 10 matched trades in option " & _
            "transaction. There are 30 unmatched/open stock trades " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and 20 unmatched/open opti" & _
            "on  trades. "
        Me.KryptonLabel39.Values.ExtraText = ""
        Me.KryptonLabel39.Values.Image = Nothing
        Me.KryptonLabel39.Values.Text = "There are 200 matched trades in stock transaction and 10 matched trades in option " & _
            "transaction. There are 30 unmatched/open stock trades " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and 20 unmatched/open opti" & _
            "on  trades. "
        '
        'KryptonLabel38
        '
        Me.KryptonLabel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonLabel38.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel38.Location = New System.Drawing.Point(0, 0)
        Me.KryptonLabel38.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel38.Name = "KryptonLabel38"
        Me.KryptonLabel38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonLabel38.Size = New System.Drawing.Size(423, 29)
        Me.KryptonLabel38.TabIndex = 0
        Me.KryptonLabel38.Text = "Summary of trade matching"
        Me.KryptonLabel38.Values.ExtraText = ""
        Me.KryptonLabel38.Values.Image = Nothing
        Me.KryptonLabel38.Values.Text = "Summary of trade matching"
        '
        'btnmatched_save
        '
        Me.btnmatched_save.Location = New System.Drawing.Point(415, 272)
        Me.btnmatched_save.Name = "btnmatched_save"
        Me.btnmatched_save.Size = New System.Drawing.Size(111, 38)
        Me.btnmatched_save.TabIndex = 5
        Me.btnmatched_save.Text = "Save and Proceed"
        Me.btnmatched_save.Values.ExtraText = ""
        Me.btnmatched_save.Values.Image = Nothing
        Me.btnmatched_save.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnmatched_save.Values.ImageStates.ImageCheckedPressed = Nothing
    End Sub
End Class
