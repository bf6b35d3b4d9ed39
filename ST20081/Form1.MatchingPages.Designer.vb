Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTradeMatchingPages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Matchnav
        '
        Me.Matchnav.Button.NextButton.Image = Nothing
        Me.Matchnav.Button.NextButton.Text = ""
        Me.Matchnav.Button.NextButton.UniqueName = "77A744AF2B9E4B3E77A744AF2B9E4B3E"
        Me.Matchnav.Button.PreviousButton.ExtraText = ""
        Me.Matchnav.Button.PreviousButton.Image = Nothing
        Me.Matchnav.Button.PreviousButton.Text = ""
        Me.Matchnav.Button.PreviousButton.UniqueName = "BAA14FC6B2AB4FFABAA14FC6B2AB4FFA"
        Me.Matchnav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Matchnav.Header.HeaderStyleBar = ComponentFactory.Krypton.Toolkit.HeaderStyle.Primary
        Me.Matchnav.Header.HeaderValuesPrimary.Description = ""
        Me.Matchnav.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.Matchnav.Header.HeaderValuesPrimary.Image = Nothing
        Me.Matchnav.Header.HeaderValuesPrimary.MapHeading = ComponentFactory.Krypton.Navigator.MapKryptonPageText.TextTitle
        Me.Matchnav.Header.HeaderValuesSecondary.Description = ""
        Me.Matchnav.Header.HeaderValuesSecondary.Heading = " "
        Me.Matchnav.Header.HeaderValuesSecondary.Image = Nothing
        Me.Matchnav.Header.HeaderVisibleSecondary = False
        Me.Matchnav.Location = New System.Drawing.Point(0, 0)
        Me.Matchnav.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Matchnav.Name = "Matchnav"
        Me.Matchnav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonHeaderGroup
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.matchnavp3, Me.expireoptpage, Me.matchnavp1, Me.matchnavp2})
        Me.Matchnav.SelectedIndex = 0
        Me.Matchnav.Size = New System.Drawing.Size(723, 410)
        Me.Matchnav.StateCommon.CheckButton.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav.TabIndex = 2
        Me.Matchnav.Text = "KryptonNavigator1"
        '
        'matchnavp3
        '
        Me.matchnavp3.Controls.Add(Me.KryptonCheckBox1)
        Me.matchnavp3.Controls.Add(Me.KryptonLinkLabel1)
        Me.matchnavp3.Controls.Add(Me.KryptonButton10)
        Me.matchnavp3.Controls.Add(Me.ProgressBar1)
        Me.matchnavp3.Controls.Add(Me.KryptonComboBox2)
        Me.matchnavp3.Controls.Add(Me.KryptonTextBox19)
        Me.matchnavp3.Controls.Add(Me.KryptonTextBox18)
        Me.matchnavp3.Controls.Add(Me.KryptonButton9)
        Me.matchnavp3.Controls.Add(Me.KryptonLinkLabel7)
        Me.matchnavp3.Controls.Add(Me.KryptonLinkLabel6)
        Me.matchnavp3.Controls.Add(Me.KryptonLabel37)
        Me.matchnavp3.Controls.Add(Me.KryptonLinkLabel5)
        Me.matchnavp3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchnavp3.MinimumSize = New System.Drawing.Size(50, 51)
        Me.matchnavp3.Name = "matchnavp3"
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.Size = New System.Drawing.Size(721, 350)
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp3.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp3.Text = "Trade Matching"
        Me.matchnavp3.ToolTipTitle = "Page ToolTip"
        Me.matchnavp3.UniqueName = "308CDCC819274908308CDCC819274908"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(302, 149)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(154, 20)
        Me.KryptonCheckBox1.TabIndex = 10
        Me.KryptonCheckBox1.Text = "Auto Adjust Stock Splits"
        Me.KryptonCheckBox1.Values.ExtraText = ""
        Me.KryptonCheckBox1.Values.Image = Nothing
        Me.KryptonCheckBox1.Values.Text = "Auto Adjust Stock Splits"
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(176, 149)
        Me.KryptonLinkLabel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(79, 20)
        Me.KryptonLinkLabel1.TabIndex = 9
        Me.KryptonLinkLabel1.Text = "Stock Splits :"
        Me.KryptonLinkLabel1.Values.ExtraText = ""
        Me.KryptonLinkLabel1.Values.Image = Nothing
        Me.KryptonLinkLabel1.Values.Text = "Stock Splits :"
        '
        'KryptonButton10
        '
        Me.KryptonButton10.Location = New System.Drawing.Point(286, 233)
        Me.KryptonButton10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton10.Name = "KryptonButton10"
        Me.KryptonButton10.Size = New System.Drawing.Size(109, 39)
        Me.KryptonButton10.TabIndex = 2
        Me.KryptonButton10.Values.ExtraText = "Next"
        Me.KryptonButton10.Values.Image = CType(resources.GetObject("KryptonButton10.Values.Image"), System.Drawing.Image)
        Me.KryptonButton10.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton10.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton10.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton10.Values.Text = ""
        Me.KryptonButton10.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.ProgressBar1.Location = New System.Drawing.Point(518, 184)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(190, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 8
        Me.ProgressBar1.Visible = False
        '
        'KryptonComboBox2
        '
        Me.KryptonComboBox2.DropDownWidth = 121
        Me.KryptonComboBox2.FormattingEnabled = False
        Me.KryptonComboBox2.Items.AddRange(New Object() {"FIFO", "LIFO", "Highest cost"})
        Me.KryptonComboBox2.Location = New System.Drawing.Point(302, 114)
        Me.KryptonComboBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonComboBox2.Name = "KryptonComboBox2"
        Me.KryptonComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox2.TabIndex = 7
        Me.KryptonComboBox2.Text = "FIFO"
        '
        'KryptonTextBox19
        '
        Me.KryptonTextBox19.Location = New System.Drawing.Point(302, 81)
        Me.KryptonTextBox19.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox19.Name = "KryptonTextBox19"
        Me.KryptonTextBox19.Size = New System.Drawing.Size(121, 20)
        Me.KryptonTextBox19.TabIndex = 6
        Me.KryptonTextBox19.Text = "0"
        '
        'KryptonTextBox18
        '
        Me.KryptonTextBox18.Location = New System.Drawing.Point(302, 40)
        Me.KryptonTextBox18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox18.Name = "KryptonTextBox18"
        Me.KryptonTextBox18.Size = New System.Drawing.Size(121, 20)
        Me.KryptonTextBox18.TabIndex = 5
        Me.KryptonTextBox18.Text = "0"
        '
        'KryptonButton9
        '
        Me.KryptonButton9.Location = New System.Drawing.Point(286, 184)
        Me.KryptonButton9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.Size = New System.Drawing.Size(179, 43)
        Me.KryptonButton9.TabIndex = 4
        Me.KryptonButton9.Text = "Process Trades"
        Me.KryptonButton9.Values.ExtraText = ""
        Me.KryptonButton9.Values.Image = CType(resources.GetObject("KryptonButton9.Values.Image"), System.Drawing.Image)
        Me.KryptonButton9.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton9.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton9.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton9.Values.ImageStates.ImagePressed = CType(resources.GetObject("KryptonButton9.Values.ImageStates.ImagePressed"), System.Drawing.Image)
        Me.KryptonButton9.Values.Text = "Process Trades"
        '
        'KryptonLinkLabel7
        '
        Me.KryptonLinkLabel7.Location = New System.Drawing.Point(130, 114)
        Me.KryptonLinkLabel7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel7.Name = "KryptonLinkLabel7"
        Me.KryptonLinkLabel7.Size = New System.Drawing.Size(132, 20)
        Me.KryptonLinkLabel7.TabIndex = 3
        Me.KryptonLinkLabel7.Text = "Trade Matching Type :"
        Me.KryptonLinkLabel7.Values.ExtraText = ""
        Me.KryptonLinkLabel7.Values.Image = Nothing
        Me.KryptonLinkLabel7.Values.Text = "Trade Matching Type :"
        '
        'KryptonLinkLabel6
        '
        Me.KryptonLinkLabel6.Location = New System.Drawing.Point(50, 81)
        Me.KryptonLinkLabel6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel6.Name = "KryptonLinkLabel6"
        Me.KryptonLinkLabel6.Size = New System.Drawing.Size(219, 20)
        Me.KryptonLinkLabel6.TabIndex = 2
        Me.KryptonLinkLabel6.Text = "Total Number of Option Transactions :"
        Me.KryptonLinkLabel6.Values.ExtraText = ""
        Me.KryptonLinkLabel6.Values.Image = Nothing
        Me.KryptonLinkLabel6.Values.Text = "Total Number of Option Transactions :"
        '
        'KryptonLabel37
        '
        Me.KryptonLabel37.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel37.Location = New System.Drawing.Point(206, 3)
        Me.KryptonLabel37.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel37.Name = "KryptonLabel37"
        Me.KryptonLabel37.Size = New System.Drawing.Size(267, 29)
        Me.KryptonLabel37.TabIndex = 1
        Me.KryptonLabel37.Text = "Simply Track Trade Matching"
        Me.KryptonLabel37.Values.ExtraText = ""
        Me.KryptonLabel37.Values.Image = Nothing
        Me.KryptonLabel37.Values.Text = "Simply Track Trade Matching"
        '
        'KryptonLinkLabel5
        '
        Me.KryptonLinkLabel5.Location = New System.Drawing.Point(56, 40)
        Me.KryptonLinkLabel5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel5.Name = "KryptonLinkLabel5"
        Me.KryptonLinkLabel5.Size = New System.Drawing.Size(211, 20)
        Me.KryptonLinkLabel5.TabIndex = 0
        Me.KryptonLinkLabel5.Text = "Total Number of Stock Transactions :"
        Me.KryptonLinkLabel5.Values.ExtraText = ""
        Me.KryptonLinkLabel5.Values.Image = Nothing
        Me.KryptonLinkLabel5.Values.Text = "Total Number of Stock Transactions :"
        '
        'expireoptpage
        '
        Me.expireoptpage.MinimumSize = New System.Drawing.Size(50, 50)
        Me.expireoptpage.Name = "expireoptpage"
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.Size = New System.Drawing.Size(743, 371)
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.expireoptpage.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.expireoptpage.Text = "Expire Options"
        Me.expireoptpage.ToolTipTitle = "Page ToolTip"
        Me.expireoptpage.UniqueName = "C3EBCF9D1C924C87C3EBCF9D1C924C87"
        Me.expireoptpage.Visible = False
        '
        'matchnavp1
        '
        Me.matchnavp1.Controls.Add(Me.matchnav1)
        Me.matchnavp1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchnavp1.MinimumSize = New System.Drawing.Size(50, 51)
        Me.matchnavp1.Name = "matchnavp1"
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.Size = New System.Drawing.Size(721, 355)
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.StateNormal.Tab.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.matchnavp1.StateNormal.Tab.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.matchnavp1.StateNormal.Tab.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp1.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp1.Text = "Matched Trades"
        Me.matchnavp1.ToolTipTitle = "Page ToolTip"
        Me.matchnavp1.UniqueName = "094877228410418F094877228410418F"
        '
        'matchnav1
        '
        Me.matchnav1.Bar.CheckButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ListItem
        Me.matchnav1.Bar.TabBorderStyle = ComponentFactory.Krypton.Toolkit.TabBorderStyle.SquareEqualLarge
        Me.matchnav1.Button.CloseButton.ExtraText = ""
        Me.matchnav1.Button.CloseButton.Image = Nothing
        Me.matchnav1.Button.CloseButton.Text = ""
        Me.matchnav1.Button.CloseButton.UniqueName = "A520A9FA89954BDCA520A9FA89954BDC"
        Me.matchnav1.Button.ContextButton.ExtraText = ""
        Me.matchnav1.Button.ContextButton.Image = Nothing
        Me.matchnav1.Button.ContextButton.Text = ""
        Me.matchnav1.Button.ContextButton.UniqueName = "996BA319E31B4DB4996BA319E31B4DB4"
        Me.matchnav1.Button.NextButton.ExtraText = ""
        Me.matchnav1.Button.NextButton.Image = Nothing
        Me.matchnav1.Button.NextButton.Text = ""
        Me.matchnav1.Button.NextButton.UniqueName = "08DFF16DC73E473A08DFF16DC73E473A"
        Me.matchnav1.Button.PreviousButton.ExtraText = ""
        Me.matchnav1.Button.PreviousButton.Image = Nothing
        Me.matchnav1.Button.PreviousButton.Text = ""
        Me.matchnav1.Button.PreviousButton.UniqueName = "AE7D3BE02F8F4AC4AE7D3BE02F8F4AC4"
        Me.matchnav1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.matchnav1.Header.HeaderValuesPrimary.Description = ""
        Me.matchnav1.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.matchnav1.Header.HeaderValuesPrimary.Image = Nothing
        Me.matchnav1.Header.HeaderValuesSecondary.Description = ""
        Me.matchnav1.Header.HeaderValuesSecondary.Heading = " "
        Me.matchnav1.Header.HeaderValuesSecondary.Image = Nothing
        Me.matchnav1.Location = New System.Drawing.Point(0, 0)
        Me.matchnav1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchnav1.Name = "matchnav1"
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage13, Me.KryptonPage4, Me.KryptonPage5})
        Me.matchnav1.SelectedIndex = 0
        Me.matchnav1.Size = New System.Drawing.Size(721, 355)
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnav1.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnav1.TabIndex = 1
        Me.matchnav1.Text = "KryptonNavigator1"
        '
        'KryptonPage13
        '
        Me.KryptonPage13.Controls.Add(Me.KryptonSplitContainer8)
        Me.KryptonPage13.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage13.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage13.Name = "KryptonPage13"
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.Size = New System.Drawing.Size(719, 329)
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage13.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage13.Text = "Matched Trades All"
        Me.KryptonPage13.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage13.UniqueName = "B2E88D3831AA44A0B2E88D3831AA44A0"
        '
        'KryptonSplitContainer8
        '
        Me.KryptonSplitContainer8.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer8.Name = "KryptonSplitContainer8"
        Me.KryptonSplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer8.Panel1
        '
        Me.KryptonSplitContainer8.Panel1.Controls.Add(Me.matchgridall)
        '
        'KryptonSplitContainer8.Panel2
        '
        Me.KryptonSplitContainer8.Panel2.Controls.Add(Me.totgridall)
        Me.KryptonSplitContainer8.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.KryptonSplitContainer8.Size = New System.Drawing.Size(719, 329)
        Me.KryptonSplitContainer8.SplitterDistance = 303
        Me.KryptonSplitContainer8.SplitterWidth = 1
        Me.KryptonSplitContainer8.TabIndex = 1
        '
        'matchgridall
        '
        Me.matchgridall.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.matchgridall.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.matchgridall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.matchgridall.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.matchgridall.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.matchgridall.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgridall.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgridall.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgridall.Location = New System.Drawing.Point(0, 0)
        Me.matchgridall.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchgridall.Name = "matchgridall"
        Me.matchgridall.RowHeadersVisible = False
        Me.matchgridall.Size = New System.Drawing.Size(719, 303)
        Me.matchgridall.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.matchgridall.TabIndex = 0
        '
        'totgridall
        '
        Me.totgridall.AllowUserToAddRows = False
        Me.totgridall.AllowUserToDeleteRows = False
        Me.totgridall.AllowUserToResizeColumns = False
        Me.totgridall.AllowUserToResizeRows = False
    End Sub

End Class
