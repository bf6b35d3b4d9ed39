Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRecordOptionTrade()
        '
        'KryptonLabel63
        '
        Me.KryptonLabel63.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel63.Location = New System.Drawing.Point(126, 92)
        Me.KryptonLabel63.Name = "KryptonLabel63"
        Me.KryptonLabel63.Size = New System.Drawing.Size(199, 26)
        Me.KryptonLabel63.TabIndex = 1
        Me.KryptonLabel63.Text = "Transaction Date (mm/dd/yyyy)"
        Me.KryptonLabel63.Values.ExtraText = ""
        Me.KryptonLabel63.Values.Image = Nothing
        Me.KryptonLabel63.Values.Text = "Transaction Date (mm/dd/yyyy)"
        '
        'KryptonPage40
        '
        Me.KryptonPage40.Controls.Add(Me.KryptonComboBox7)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel79)
        Me.KryptonPage40.Controls.Add(Me.KryptonComboBox8)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox43)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel78)
        Me.KryptonPage40.Controls.Add(Me.KryptonButton31)
        Me.KryptonPage40.Controls.Add(Me.KryptonButton30)
        Me.KryptonPage40.Controls.Add(Me.KryptonButton29)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox42)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel77)
        Me.KryptonPage40.Controls.Add(Me.DateTimePicker5)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox41)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel76)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel75)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox40)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel74)
        Me.KryptonPage40.Controls.Add(Me.KryptonButton28)
        Me.KryptonPage40.Controls.Add(Me.DateTimePicker4)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox30)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox34)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox35)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox36)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox37)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox38)
        Me.KryptonPage40.Controls.Add(Me.KryptonTextBox39)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel68)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel69)
        Me.KryptonPage40.Controls.Add(Me.KryptonRadioButton9)
        Me.KryptonPage40.Controls.Add(Me.KryptonRadioButton10)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel70)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel71)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel72)
        Me.KryptonPage40.Controls.Add(Me.KryptonLabel73)
        Me.KryptonPage40.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage40.Name = "KryptonPage40"
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.Size = New System.Drawing.Size(721, 321)
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage40.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage40.Text = "KryptonPage40"
        Me.KryptonPage40.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage40.UniqueName = "43CF96A8F452412E43CF96A8F452412E"
        '
        'KryptonComboBox7
        '
        Me.KryptonComboBox7.DropDownWidth = 121
        Me.KryptonComboBox7.FormattingEnabled = False
        Me.KryptonComboBox7.Items.AddRange(New Object() {"Bought", "Sold", "Sell Short", "Cover Short"})
        Me.KryptonComboBox7.Location = New System.Drawing.Point(374, 67)
        Me.KryptonComboBox7.Name = "KryptonComboBox7"
        Me.KryptonComboBox7.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox7.TabIndex = 52
        Me.KryptonComboBox7.Text = "Bought"
        '
        'KryptonLabel79
        '
        Me.KryptonLabel79.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel79.Location = New System.Drawing.Point(504, 7)
        Me.KryptonLabel79.Name = "KryptonLabel79"
        Me.KryptonLabel79.Size = New System.Drawing.Size(41, 26)
        Me.KryptonLabel79.TabIndex = 51
        Me.KryptonLabel79.Text = "Type"
        Me.KryptonLabel79.Values.ExtraText = ""
        Me.KryptonLabel79.Values.Image = Nothing
        Me.KryptonLabel79.Values.Text = "Type"
        '
        'KryptonComboBox8
        '
        Me.KryptonComboBox8.DropDownWidth = 52
        Me.KryptonComboBox8.FormattingEnabled = False
        Me.KryptonComboBox8.Items.AddRange(New Object() {"CALL", "PUT"})
        Me.KryptonComboBox8.Location = New System.Drawing.Point(559, 7)
        Me.KryptonComboBox8.Name = "KryptonComboBox8"
        Me.KryptonComboBox8.Size = New System.Drawing.Size(52, 21)
        Me.KryptonComboBox8.TabIndex = 50
        Me.KryptonComboBox8.Text = "CALL"
        '
        'KryptonTextBox43
        '
        Me.KryptonTextBox43.Location = New System.Drawing.Point(374, 35)
        Me.KryptonTextBox43.Name = "KryptonTextBox43"
        Me.KryptonTextBox43.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox43.TabIndex = 49
        Me.KryptonTextBox43.Text = "CSCO"
        '
        'KryptonLabel78
        '
        Me.KryptonLabel78.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel78.Location = New System.Drawing.Point(162, 33)
        Me.KryptonLabel78.Name = "KryptonLabel78"
        Me.KryptonLabel78.Size = New System.Drawing.Size(127, 26)
        Me.KryptonLabel78.TabIndex = 48
        Me.KryptonLabel78.Text = "Underlying  Symbol"
        Me.KryptonLabel78.Values.ExtraText = ""
        Me.KryptonLabel78.Values.Image = Nothing
        Me.KryptonLabel78.Values.Text = "Underlying  Symbol"
        '
        'KryptonButton31
        '
        Me.KryptonButton31.Location = New System.Drawing.Point(199, 339)
        Me.KryptonButton31.Name = "KryptonButton31"
        Me.KryptonButton31.Size = New System.Drawing.Size(48, 25)
        Me.KryptonButton31.TabIndex = 47
        Me.KryptonButton31.Text = "Cancel"
        Me.KryptonButton31.Values.ExtraText = ""
        Me.KryptonButton31.Values.Image = Nothing
        Me.KryptonButton31.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton31.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton31.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton31.Values.Text = "Cancel"
        '
        'KryptonButton30
        '
        Me.KryptonButton30.Location = New System.Drawing.Point(283, 339)
        Me.KryptonButton30.Name = "KryptonButton30"
        Me.KryptonButton30.Size = New System.Drawing.Size(125, 25)
        Me.KryptonButton30.TabIndex = 46
        Me.KryptonButton30.Text = "Record and Repeat "
        Me.KryptonButton30.Values.ExtraText = ""
        Me.KryptonButton30.Values.Image = Nothing
        Me.KryptonButton30.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton30.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton30.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton30.Values.Text = "Record and Repeat "
        '
        'KryptonButton29
        '
        Me.KryptonButton29.Location = New System.Drawing.Point(432, 339)
        Me.KryptonButton29.Name = "KryptonButton29"
        Me.KryptonButton29.Size = New System.Drawing.Size(167, 25)
        Me.KryptonButton29.TabIndex = 45
        Me.KryptonButton29.Text = "Save and Back to Transactions "
        Me.KryptonButton29.Values.ExtraText = ""
        Me.KryptonButton29.Values.Image = Nothing
        Me.KryptonButton29.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton29.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton29.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton29.Values.Text = "Save and Back to Transactions "
        '
        'KryptonTextBox42
        '
        Me.KryptonTextBox42.Location = New System.Drawing.Point(374, 201)
        Me.KryptonTextBox42.Name = "KryptonTextBox42"
        Me.KryptonTextBox42.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox42.TabIndex = 44
        Me.KryptonTextBox42.Text = "25"
        '
        'KryptonLabel77
        '
        Me.KryptonLabel77.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel77.Location = New System.Drawing.Point(187, 199)
        Me.KryptonLabel77.Name = "KryptonLabel77"
        Me.KryptonLabel77.Size = New System.Drawing.Size(78, 26)
        Me.KryptonLabel77.TabIndex = 43
        Me.KryptonLabel77.Text = "Strike Price"
        Me.KryptonLabel77.Values.ExtraText = ""
        Me.KryptonLabel77.Values.Image = Nothing
        Me.KryptonLabel77.Values.Text = "Strike Price"
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker5.Location = New System.Drawing.Point(481, 163)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker5.TabIndex = 42
        '
        'KryptonTextBox41
        '
        Me.KryptonTextBox41.Location = New System.Drawing.Point(374, 165)
        Me.KryptonTextBox41.Name = "KryptonTextBox41"
        Me.KryptonTextBox41.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox41.TabIndex = 41
        Me.KryptonTextBox41.Text = "10/17/2010"
        '
        'KryptonLabel76
        '
        Me.KryptonLabel76.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel76.Location = New System.Drawing.Point(100, 163)
        Me.KryptonLabel76.Name = "KryptonLabel76"
        Me.KryptonLabel76.Size = New System.Drawing.Size(194, 26)
        Me.KryptonLabel76.TabIndex = 40
        Me.KryptonLabel76.Text = "Expiration Date  (mm/dd/yyyy)"
        Me.KryptonLabel76.Values.ExtraText = ""
        Me.KryptonLabel76.Values.Image = Nothing
        Me.KryptonLabel76.Values.Text = "Expiration Date  (mm/dd/yyyy)"
        '
        'KryptonLabel75
        '
        Me.KryptonLabel75.Location = New System.Drawing.Point(567, 134)
        Me.KryptonLabel75.Name = "KryptonLabel75"
        Me.KryptonLabel75.Size = New System.Drawing.Size(122, 20)
        Me.KryptonLabel75.TabIndex = 39
        Me.KryptonLabel75.Text = "shares per contract )"
        Me.KryptonLabel75.Values.ExtraText = ""
        Me.KryptonLabel75.Values.Image = Nothing
        Me.KryptonLabel75.Values.Text = "shares per contract )"
        '
        'KryptonTextBox40
        '
        Me.KryptonTextBox40.Location = New System.Drawing.Point(510, 133)
        Me.KryptonTextBox40.Name = "KryptonTextBox40"
        Me.KryptonTextBox40.Size = New System.Drawing.Size(39, 20)
        Me.KryptonTextBox40.TabIndex = 38
        Me.KryptonTextBox40.Text = "100"
        '
        'KryptonLabel74
        '
        Me.KryptonLabel74.Location = New System.Drawing.Point(481, 133)
        Me.KryptonLabel74.Name = "KryptonLabel74"
        Me.KryptonLabel74.Size = New System.Drawing.Size(23, 20)
        Me.KryptonLabel74.TabIndex = 37
        Me.KryptonLabel74.Text = "( x"
        Me.KryptonLabel74.Values.ExtraText = ""
        Me.KryptonLabel74.Values.Image = Nothing
        Me.KryptonLabel74.Values.Text = "( x"
        '
        'KryptonButton28
        '
        Me.KryptonButton28.Location = New System.Drawing.Point(510, 308)
        Me.KryptonButton28.Name = "KryptonButton28"
        Me.KryptonButton28.Size = New System.Drawing.Size(125, 25)
        Me.KryptonButton28.TabIndex = 35
        Me.KryptonButton28.Text = "Calculate Total Cost "
        Me.KryptonButton28.Values.ExtraText = ""
        Me.KryptonButton28.Values.Image = Nothing
        Me.KryptonButton28.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton28.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton28.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton28.Values.Text = "Calculate Total Cost "
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(481, 93)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker4.TabIndex = 34
        '
        'KryptonTextBox30
        '
        Me.KryptonTextBox30.Enabled = False
        Me.KryptonTextBox30.Location = New System.Drawing.Point(374, 313)
        Me.KryptonTextBox30.Name = "KryptonTextBox30"
        Me.KryptonTextBox30.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox30.TabIndex = 33
        Me.KryptonTextBox30.Text = "1009.99"
        '
        'KryptonTextBox34
        '
        Me.KryptonTextBox34.Location = New System.Drawing.Point(374, 284)
        Me.KryptonTextBox34.Name = "KryptonTextBox34"
        Me.KryptonTextBox34.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox34.TabIndex = 32
        Me.KryptonTextBox34.Text = "0"
        '
        'KryptonTextBox35
        '
        Me.KryptonTextBox35.Location = New System.Drawing.Point(374, 256)
        Me.KryptonTextBox35.Name = "KryptonTextBox35"
        Me.KryptonTextBox35.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox35.TabIndex = 31
        Me.KryptonTextBox35.Text = "9.99"
        '
        'KryptonTextBox36
        '
        Me.KryptonTextBox36.Location = New System.Drawing.Point(374, 95)
        Me.KryptonTextBox36.Name = "KryptonTextBox36"
        Me.KryptonTextBox36.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox36.TabIndex = 30
        Me.KryptonTextBox36.Text = "01/01/2010"
        '
        'KryptonTextBox37
        '
        Me.KryptonTextBox37.Location = New System.Drawing.Point(374, 228)
        Me.KryptonTextBox37.Name = "KryptonTextBox37"
        Me.KryptonTextBox37.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox37.TabIndex = 29
        Me.KryptonTextBox37.Text = "2"
        '
        'KryptonTextBox38
        '
        Me.KryptonTextBox38.Location = New System.Drawing.Point(374, 130)
        Me.KryptonTextBox38.Name = "KryptonTextBox38"
        Me.KryptonTextBox38.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox38.TabIndex = 28
        Me.KryptonTextBox38.Text = "5"
        '
        'KryptonTextBox39
        '
        Me.KryptonTextBox39.Location = New System.Drawing.Point(374, 9)
        Me.KryptonTextBox39.Name = "KryptonTextBox39"
        Me.KryptonTextBox39.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox39.TabIndex = 27
        Me.KryptonTextBox39.Text = "CYQJW"
        '
        'KryptonLabel68
        '
        Me.KryptonLabel68.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel68.Location = New System.Drawing.Point(199, 254)
        Me.KryptonLabel68.Name = "KryptonLabel68"
        Me.KryptonLabel68.Size = New System.Drawing.Size(83, 26)
        Me.KryptonLabel68.TabIndex = 26
        Me.KryptonLabel68.Text = "Commission"
        Me.KryptonLabel68.Values.ExtraText = ""
        Me.KryptonLabel68.Values.Image = Nothing
        Me.KryptonLabel68.Values.Text = "Commission"
        '
        'KryptonLabel69
        '
        Me.KryptonLabel69.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel69.Location = New System.Drawing.Point(244, 282)
        Me.KryptonLabel69.Name = "KryptonLabel69"
        Me.KryptonLabel69.Size = New System.Drawing.Size(32, 26)
        Me.KryptonLabel69.TabIndex = 25
        Me.KryptonLabel69.Text = "Fee"
        Me.KryptonLabel69.Values.ExtraText = ""
        Me.KryptonLabel69.Values.Image = Nothing
        Me.KryptonLabel69.Values.Text = "Fee"
        '
        'KryptonRadioButton9
        '
        Me.KryptonRadioButton9.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonRadioButton9.Location = New System.Drawing.Point(170, 311)
        Me.KryptonRadioButton9.Name = "KryptonRadioButton9"
        Me.KryptonRadioButton9.Size = New System.Drawing.Size(110, 26)
        Me.KryptonRadioButton9.TabIndex = 24
        Me.KryptonRadioButton9.Text = "Total Proceeds"
        Me.KryptonRadioButton9.Values.ExtraText = ""
        Me.KryptonRadioButton9.Values.Image = Nothing
        Me.KryptonRadioButton9.Values.Text = "Total Proceeds"
        '
        'KryptonRadioButton10
        '
        Me.KryptonRadioButton10.Checked = True
        Me.KryptonRadioButton10.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonRadioButton10.Location = New System.Drawing.Point(157, 226)
        Me.KryptonRadioButton10.Name = "KryptonRadioButton10"
        Me.KryptonRadioButton10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton10.Size = New System.Drawing.Size(129, 26)
        Me.KryptonRadioButton10.TabIndex = 23
        Me.KryptonRadioButton10.Text = "Price per Contract"
        Me.KryptonRadioButton10.Values.ExtraText = ""
        Me.KryptonRadioButton10.Values.Image = Nothing
        Me.KryptonRadioButton10.Values.Text = "Price per Contract"
        '
        'KryptonLabel70
        '
        Me.KryptonLabel70.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel70.Location = New System.Drawing.Point(213, 130)
        Me.KryptonLabel70.Name = "KryptonLabel70"
        Me.KryptonLabel70.Size = New System.Drawing.Size(68, 26)
        Me.KryptonLabel70.TabIndex = 22
        Me.KryptonLabel70.Text = "Contracts"
        Me.KryptonLabel70.Values.ExtraText = ""
        Me.KryptonLabel70.Values.Image = Nothing
        Me.KryptonLabel70.Values.Text = "Contracts"
        '
        'KryptonLabel71
        '
        Me.KryptonLabel71.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel71.Location = New System.Drawing.Point(231, 64)
        Me.KryptonLabel71.Name = "KryptonLabel71"
        Me.KryptonLabel71.Size = New System.Drawing.Size(50, 26)
        Me.KryptonLabel71.TabIndex = 21
        Me.KryptonLabel71.Text = "Action"
        Me.KryptonLabel71.Values.ExtraText = ""
        Me.KryptonLabel71.Values.Image = Nothing
        Me.KryptonLabel71.Values.Text = "Action"
        '
        'KryptonLabel72
        '
        Me.KryptonLabel72.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel72.Location = New System.Drawing.Point(187, 7)
        Me.KryptonLabel72.Name = "KryptonLabel72"
        Me.KryptonLabel72.Size = New System.Drawing.Size(100, 26)
        Me.KryptonLabel72.TabIndex = 19
        Me.KryptonLabel72.Text = "Option Symbol"
        Me.KryptonLabel72.Values.ExtraText = ""
        Me.KryptonLabel72.Values.Image = Nothing
        Me.KryptonLabel72.Values.Text = "Option Symbol"
        '
        'KryptonLabel73
        '
        Me.KryptonLabel73.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel73.Location = New System.Drawing.Point(100, 93)
        Me.KryptonLabel73.Name = "KryptonLabel73"
        Me.KryptonLabel73.Size = New System.Drawing.Size(199, 26)
        Me.KryptonLabel73.TabIndex = 20
        Me.KryptonLabel73.Text = "Transaction Date (mm/dd/yyyy)"
        Me.KryptonLabel73.Values.ExtraText = ""
        Me.KryptonLabel73.Values.Image = Nothing
        Me.KryptonLabel73.Values.Text = "Transaction Date (mm/dd/yyyy)"
        '
        'KryptonPage42
        '
        Me.KryptonPage42.Controls.Add(Me.mtmNavigator)
        Me.KryptonPage42.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage42.Name = "KryptonPage42"
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.Size = New System.Drawing.Size(745, 429)
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage42.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage42.Text = "MTM"
        Me.KryptonPage42.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage42.UniqueName = "D9510CD5EDF24F4BD9510CD5EDF24F4B"
        '
        'mtmNavigator
        '
        Me.mtmNavigator.Button.CloseButton.ExtraText = ""
        Me.mtmNavigator.Button.CloseButton.Image = Nothing
        Me.mtmNavigator.Button.CloseButton.Text = ""
        Me.mtmNavigator.Button.CloseButton.UniqueName = "9E5B382957EA4E899E5B382957EA4E89"
        Me.mtmNavigator.Button.ContextButton.ExtraText = ""
        Me.mtmNavigator.Button.ContextButton.Image = Nothing
        Me.mtmNavigator.Button.ContextButton.Text = ""
        Me.mtmNavigator.Button.ContextButton.UniqueName = "6ADF8CC6EC0A4FF26ADF8CC6EC0A4FF2"
        Me.mtmNavigator.Button.NextButton.ExtraText = ""
        Me.mtmNavigator.Button.NextButton.Image = Nothing
        Me.mtmNavigator.Button.NextButton.Text = ""
        Me.mtmNavigator.Button.NextButton.UniqueName = "1AE10401352945141AE1040135294514"
        Me.mtmNavigator.Button.PreviousButton.ExtraText = ""
        Me.mtmNavigator.Button.PreviousButton.Image = Nothing
        Me.mtmNavigator.Button.PreviousButton.Text = ""
        Me.mtmNavigator.Button.PreviousButton.UniqueName = "A7890C10E01040F7A7890C10E01040F7"
        Me.mtmNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mtmNavigator.Header.HeaderValuesPrimary.Description = ""
        Me.mtmNavigator.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.mtmNavigator.Header.HeaderValuesPrimary.Image = Nothing
        Me.mtmNavigator.Header.HeaderValuesSecondary.Description = ""
        Me.mtmNavigator.Header.HeaderValuesSecondary.Heading = " "
        Me.mtmNavigator.Header.HeaderValuesSecondary.Image = Nothing
        Me.mtmNavigator.Location = New System.Drawing.Point(0, 0)
        Me.mtmNavigator.Name = "mtmNavigator"
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage46, Me.KryptonPage43})
        Me.mtmNavigator.SelectedIndex = 1
        Me.mtmNavigator.Size = New System.Drawing.Size(745, 429)
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.mtmNavigator.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.mtmNavigator.TabIndex = 3
        Me.mtmNavigator.Text = "KryptonNavigator2"
        '
        'KryptonPage46
        '
        Me.KryptonPage46.Controls.Add(Me.KryptonButton39)
        Me.KryptonPage46.Controls.Add(Me.KryptonLabel84)
        Me.KryptonPage46.Controls.Add(Me.mtmyeartxt)
        Me.KryptonPage46.Controls.Add(Me.KryptonLabel83)
        Me.KryptonPage46.Controls.Add(Me.KryptonLinkLabel8)
        Me.KryptonPage46.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage46.Name = "KryptonPage46"
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.Size = New System.Drawing.Size(743, 403)
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage46.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage46.Text = "MTM Info"
        Me.KryptonPage46.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage46.UniqueName = "0F26598BC7F646550F26598BC7F64655"
        '
        'KryptonButton39
        '
        Me.KryptonButton39.Location = New System.Drawing.Point(324, 194)
        Me.KryptonButton39.Name = "KryptonButton39"
        Me.KryptonButton39.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton39.TabIndex = 19
        Me.KryptonButton39.Text = "Next->"
        Me.KryptonButton39.Values.ExtraText = ""
        Me.KryptonButton39.Values.Image = Nothing
        Me.KryptonButton39.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton39.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton39.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton39.Values.Text = "Next->"
        '
        'KryptonLabel84
        '
        Me.KryptonLabel84.Location = New System.Drawing.Point(45, 58)
        Me.KryptonLabel84.Name = "KryptonLabel84"
        Me.KryptonLabel84.Size = New System.Drawing.Size(675, 36)
    End Sub
End Class
