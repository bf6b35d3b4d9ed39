Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRecordStockTrade()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'overview
        '
        Me.overview.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.overview.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.overview.Text = "Overview"
        Me.overview.ToolTipTitle = "Page ToolTip"
        Me.overview.UniqueName = "DE0716F094F14943DE0716F094F14943"
        '
        'OverviewRichTextBox
        '
        Me.OverviewRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OverviewRichTextBox.Location = New System.Drawing.Point(0, 0)
        Me.OverviewRichTextBox.Name = "OverviewRichTextBox"
        Me.OverviewRichTextBox.Size = New System.Drawing.Size(723, 407)
        Me.OverviewRichTextBox.TabIndex = 0
        Me.OverviewRichTextBox.Text = ""
        '
        'KryptonPage33
        '
        Me.KryptonPage33.Controls.Add(Me.KryptonLabel56)
        Me.KryptonPage33.Controls.Add(Me.ProgressBar3)
        Me.KryptonPage33.Controls.Add(Me.KryptonButton25)
        Me.KryptonPage33.Controls.Add(Me.KryptonLabel55)
        Me.KryptonPage33.Controls.Add(Me.KryptonButton24)
        Me.KryptonPage33.Controls.Add(Me.KryptonTextBox25)
        Me.KryptonPage33.Controls.Add(Me.KryptonLabel54)
        Me.KryptonPage33.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage33.Name = "KryptonPage33"
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage33.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage33.Size = New System.Drawing.Size(723, 407)
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage33.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage33.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage33.Text = "convert"
        Me.KryptonPage33.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage33.UniqueName = "157D66A05BA84251157D66A05BA84251"
        '
        'KryptonLabel56
        '
        Me.KryptonLabel56.Location = New System.Drawing.Point(331, 219)
        Me.KryptonLabel56.Name = "KryptonLabel56"
        Me.KryptonLabel56.Size = New System.Drawing.Size(43, 20)
        Me.KryptonLabel56.TabIndex = 17
        Me.KryptonLabel56.Text = "status"
        Me.KryptonLabel56.Values.ExtraText = ""
        Me.KryptonLabel56.Values.Image = Nothing
        Me.KryptonLabel56.Values.Text = "status"
        Me.KryptonLabel56.Visible = False
        '
        'ProgressBar3
        '
        Me.ProgressBar3.BackColor = System.Drawing.Color.White
        Me.ProgressBar3.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.ProgressBar3.Location = New System.Drawing.Point(331, 241)
        Me.ProgressBar3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(190, 23)
        Me.ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar3.TabIndex = 16
        Me.ProgressBar3.Visible = False
        '
        'KryptonButton25
        '
        Me.KryptonButton25.Location = New System.Drawing.Point(331, 172)
        Me.KryptonButton25.Name = "KryptonButton25"
        Me.KryptonButton25.Size = New System.Drawing.Size(127, 27)
        Me.KryptonButton25.TabIndex = 15
        Me.KryptonButton25.Text = "Start Conversion"
        Me.KryptonButton25.Values.ExtraText = ""
        Me.KryptonButton25.Values.Image = Nothing
        Me.KryptonButton25.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton25.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton25.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton25.Values.Text = "Start Conversion"
        '
        'KryptonLabel55
        '
        Me.KryptonLabel55.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel55.Location = New System.Drawing.Point(101, 15)
        Me.KryptonLabel55.Name = "KryptonLabel55"
        Me.KryptonLabel55.Size = New System.Drawing.Size(606, 29)
        Me.KryptonLabel55.TabIndex = 14
        Me.KryptonLabel55.Text = "Convert simply track 2.0 (old version) data file into current software"
        Me.KryptonLabel55.Values.ExtraText = ""
        Me.KryptonLabel55.Values.Image = Nothing
        Me.KryptonLabel55.Values.Text = "Convert simply track 2.0 (old version) data file into current software"
        '
        'KryptonButton24
        '
        Me.KryptonButton24.Location = New System.Drawing.Point(571, 99)
        Me.KryptonButton24.Name = "KryptonButton24"
        Me.KryptonButton24.Size = New System.Drawing.Size(93, 38)
        Me.KryptonButton24.TabIndex = 13
        Me.KryptonButton24.Values.ExtraText = "Open"
        Me.KryptonButton24.Values.Image = CType(resources.GetObject("KryptonButton24.Values.Image"), System.Drawing.Image)
        Me.KryptonButton24.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton24.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton24.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton24.Values.Text = ""
        '
        'KryptonTextBox25
        '
        Me.KryptonTextBox25.Location = New System.Drawing.Point(331, 108)
        Me.KryptonTextBox25.Name = "KryptonTextBox25"
        Me.KryptonTextBox25.Size = New System.Drawing.Size(194, 20)
        Me.KryptonTextBox25.TabIndex = 12
        Me.KryptonTextBox25.Text = "C:\simply_trackold.std"
        '
        'KryptonLabel54
        '
        Me.KryptonLabel54.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel54.Location = New System.Drawing.Point(61, 104)
        Me.KryptonLabel54.Name = "KryptonLabel54"
        Me.KryptonLabel54.Size = New System.Drawing.Size(240, 29)
        Me.KryptonLabel54.TabIndex = 11
        Me.KryptonLabel54.Text = "Enter Simply Track 2.0 file"
        Me.KryptonLabel54.Values.ExtraText = ""
        Me.KryptonLabel54.Values.Image = Nothing
        Me.KryptonLabel54.Values.Text = "Enter Simply Track 2.0 file"
        '
        'KryptonPage38
        '
        Me.KryptonPage38.Controls.Add(Me.KryptonSplitContainer16)
        Me.KryptonPage38.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage38.Name = "KryptonPage38"
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage38.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage38.Size = New System.Drawing.Size(723, 407)
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage38.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage38.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage38.Text = "Record Transaction "
        Me.KryptonPage38.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage38.UniqueName = "5489B573B37D4AFC5489B573B37D4AFC"
        '
        'KryptonSplitContainer16
        '
        Me.KryptonSplitContainer16.ContainerBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.KryptonSplitContainer16.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer16.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer16.IsSplitterFixed = True
        Me.KryptonSplitContainer16.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer16.Name = "KryptonSplitContainer16"
        Me.KryptonSplitContainer16.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer16.Panel1
        '
        Me.KryptonSplitContainer16.Panel1.Controls.Add(Me.KryptonComboBox1)
        Me.KryptonSplitContainer16.Panel1.Controls.Add(Me.KryptonLabel61)
        Me.KryptonSplitContainer16.Panel1.Controls.Add(Me.KryptonLinkLabel2)
        Me.KryptonSplitContainer16.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonGallery
        '
        'KryptonSplitContainer16.Panel2
        '
        Me.KryptonSplitContainer16.Panel2.Controls.Add(Me.recordNav)
        Me.KryptonSplitContainer16.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellList
        Me.KryptonSplitContainer16.Size = New System.Drawing.Size(723, 407)
        Me.KryptonSplitContainer16.SplitterDistance = 55
        Me.KryptonSplitContainer16.TabIndex = 1
        '
        'KryptonComboBox1
        '
        Me.KryptonComboBox1.DropDownWidth = 121
        Me.KryptonComboBox1.FormattingEnabled = False
        Me.KryptonComboBox1.Items.AddRange(New Object() {"Stock", "Option", "Mutual Fund"})
        Me.KryptonComboBox1.Location = New System.Drawing.Point(323, 30)
        Me.KryptonComboBox1.Name = "KryptonComboBox1"
        Me.KryptonComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox1.TabIndex = 2
        Me.KryptonComboBox1.Text = "Stock"
        '
        'KryptonLabel61
        '
        Me.KryptonLabel61.Location = New System.Drawing.Point(175, 30)
        Me.KryptonLabel61.Name = "KryptonLabel61"
        Me.KryptonLabel61.Size = New System.Drawing.Size(83, 20)
        Me.KryptonLabel61.TabIndex = 1
        Me.KryptonLabel61.Text = "Security Type"
        Me.KryptonLabel61.Values.ExtraText = ""
        Me.KryptonLabel61.Values.Image = Nothing
        Me.KryptonLabel61.Values.Text = "Security Type"
        '
        'KryptonLinkLabel2
        '
        Me.KryptonLinkLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLinkLabel2.Location = New System.Drawing.Point(264, 0)
        Me.KryptonLinkLabel2.Name = "KryptonLinkLabel2"
        Me.KryptonLinkLabel2.Size = New System.Drawing.Size(188, 29)
        Me.KryptonLinkLabel2.TabIndex = 0
        Me.KryptonLinkLabel2.Text = "Record Transactions"
        Me.KryptonLinkLabel2.Values.ExtraText = ""
        Me.KryptonLinkLabel2.Values.Image = Nothing
        Me.KryptonLinkLabel2.Values.Text = "Record Transactions"
        '
        'recordNav
        '
        Me.recordNav.Button.CloseButton.ExtraText = ""
        Me.recordNav.Button.CloseButton.Image = Nothing
        Me.recordNav.Button.CloseButton.Text = ""
        Me.recordNav.Button.CloseButton.UniqueName = "503F9FF2DCC14890503F9FF2DCC14890"
        Me.recordNav.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.recordNav.Button.ContextButton.ExtraText = ""
        Me.recordNav.Button.ContextButton.Image = Nothing
        Me.recordNav.Button.ContextButton.Text = ""
        Me.recordNav.Button.ContextButton.UniqueName = "911AD1FD3F3946A3911AD1FD3F3946A3"
        Me.recordNav.Button.NextButton.ExtraText = ""
        Me.recordNav.Button.NextButton.Image = Nothing
        Me.recordNav.Button.NextButton.Text = ""
        Me.recordNav.Button.NextButton.UniqueName = "0C83BCDD9CC141800C83BCDD9CC14180"
        Me.recordNav.Button.PreviousButton.ExtraText = ""
        Me.recordNav.Button.PreviousButton.Image = Nothing
        Me.recordNav.Button.PreviousButton.Text = ""
        Me.recordNav.Button.PreviousButton.UniqueName = "C881858337AD4B37C881858337AD4B37"
        Me.recordNav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recordNav.Header.HeaderPositionPrimary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.recordNav.Header.HeaderValuesPrimary.Description = ""
        Me.recordNav.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.recordNav.Header.HeaderValuesPrimary.Image = Nothing
        Me.recordNav.Header.HeaderValuesSecondary.Description = ""
        Me.recordNav.Header.HeaderValuesSecondary.Heading = " "
        Me.recordNav.Header.HeaderValuesSecondary.Image = Nothing
        Me.recordNav.Location = New System.Drawing.Point(0, 0)
        Me.recordNav.Name = "recordNav"
        Me.recordNav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroup
        Me.recordNav.Outlook.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.recordNav.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.recordNav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage39, Me.KryptonPage40})
        Me.recordNav.SelectedIndex = 0
        Me.recordNav.Size = New System.Drawing.Size(723, 347)
        Me.recordNav.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.recordNav.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.recordNav.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.recordNav.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.recordNav.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.recordNav.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.recordNav.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.recordNav.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.recordNav.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.recordNav.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.recordNav.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.recordNav.TabIndex = 3
        Me.recordNav.Text = "recordNav"
        '
        'KryptonPage39
        '
        Me.KryptonPage39.Controls.Add(Me.KryptonButton32)
        Me.KryptonPage39.Controls.Add(Me.KryptonButton33)
        Me.KryptonPage39.Controls.Add(Me.KryptonButton34)
        Me.KryptonPage39.Controls.Add(Me.KryptonButton27)
        Me.KryptonPage39.Controls.Add(Me.DateTimePicker3)
        Me.KryptonPage39.Controls.Add(Me.KryptonComboBox6)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox33)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox32)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox31)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox29)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox28)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox27)
        Me.KryptonPage39.Controls.Add(Me.KryptonTextBox26)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel67)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel66)
        Me.KryptonPage39.Controls.Add(Me.KryptonRadioButton8)
        Me.KryptonPage39.Controls.Add(Me.KryptonRadioButton7)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel65)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel64)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel62)
        Me.KryptonPage39.Controls.Add(Me.KryptonLabel63)
        Me.KryptonPage39.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage39.Name = "KryptonPage39"
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage39.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage39.Size = New System.Drawing.Size(723, 347)
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StatePressed, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage39.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        CType(Me.KryptonPage39.StateTracking, ComponentFactory.Krypton.Navigator.PaletteNavigatorOther).RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage39.Text = "KryptonPage39"
        Me.KryptonPage39.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage39.UniqueName = "DEDE6E8EE4E84918DEDE6E8EE4E84918"
        '
        'KryptonButton32
        '
        Me.KryptonButton32.Location = New System.Drawing.Point(141, 312)
        Me.KryptonButton32.Name = "KryptonButton32"
        Me.KryptonButton32.Size = New System.Drawing.Size(48, 25)
        Me.KryptonButton32.TabIndex = 50
        Me.KryptonButton32.Text = "Cancel"
        Me.KryptonButton32.Values.ExtraText = ""
        Me.KryptonButton32.Values.Image = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton32.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton32.Values.Text = "Cancel"
        '
        'KryptonButton33
        '
        Me.KryptonButton33.Location = New System.Drawing.Point(225, 312)
        Me.KryptonButton33.Name = "KryptonButton33"
        Me.KryptonButton33.Size = New System.Drawing.Size(125, 25)
        Me.KryptonButton33.TabIndex = 49
        Me.KryptonButton33.Text = "Record and Repeat "
        Me.KryptonButton33.Values.ExtraText = ""
        Me.KryptonButton33.Values.Image = Nothing
        Me.KryptonButton33.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton33.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton33.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton33.Values.Text = "Record and Repeat "
        '
        'KryptonButton34
        '
        Me.KryptonButton34.Location = New System.Drawing.Point(374, 312)
        Me.KryptonButton34.Name = "KryptonButton34"
        Me.KryptonButton34.Size = New System.Drawing.Size(167, 25)
        Me.KryptonButton34.TabIndex = 48
        Me.KryptonButton34.Text = "Save and Back to Transactions "
        Me.KryptonButton34.Values.ExtraText = ""
        Me.KryptonButton34.Values.Image = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton34.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton34.Values.Text = "Save and Back to Transactions "
        '
        'KryptonButton27
        '
        Me.KryptonButton27.Location = New System.Drawing.Point(544, 243)
        Me.KryptonButton27.Name = "KryptonButton27"
        Me.KryptonButton27.Size = New System.Drawing.Size(125, 25)
        Me.KryptonButton27.TabIndex = 18
        Me.KryptonButton27.Text = "Calculate Total Cost "
        Me.KryptonButton27.Values.ExtraText = ""
        Me.KryptonButton27.Values.Image = Nothing
        Me.KryptonButton27.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton27.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton27.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton27.Values.Text = "Calculate Total Cost "
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(507, 92)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker3.TabIndex = 17
        '
        'KryptonComboBox6
        '
        Me.KryptonComboBox6.DropDownWidth = 121
        Me.KryptonComboBox6.FormattingEnabled = False
        Me.KryptonComboBox6.Items.AddRange(New Object() {"Bought", "Sold", "Sell Short", "Cover Short"})
        Me.KryptonComboBox6.Location = New System.Drawing.Point(400, 52)
        Me.KryptonComboBox6.Name = "KryptonComboBox6"
        Me.KryptonComboBox6.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox6.TabIndex = 16
        Me.KryptonComboBox6.Text = "Bought"
        '
        'KryptonTextBox33
        '
        Me.KryptonTextBox33.Enabled = False
        Me.KryptonTextBox33.Location = New System.Drawing.Point(400, 243)
        Me.KryptonTextBox33.Name = "KryptonTextBox33"
        Me.KryptonTextBox33.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox33.TabIndex = 15
        Me.KryptonTextBox33.Text = "2344.49"
        '
        'KryptonTextBox32
        '
        Me.KryptonTextBox32.Location = New System.Drawing.Point(400, 215)
        Me.KryptonTextBox32.Name = "KryptonTextBox32"
        Me.KryptonTextBox32.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox32.TabIndex = 14
        Me.KryptonTextBox32.Text = "0"
        '
        'KryptonTextBox31
        '
        Me.KryptonTextBox31.Location = New System.Drawing.Point(400, 187)
        Me.KryptonTextBox31.Name = "KryptonTextBox31"
        Me.KryptonTextBox31.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox31.TabIndex = 13
        Me.KryptonTextBox31.Text = "9.99"
        '
        'KryptonTextBox29
        '
        Me.KryptonTextBox29.Location = New System.Drawing.Point(400, 94)
        Me.KryptonTextBox29.Name = "KryptonTextBox29"
        Me.KryptonTextBox29.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox29.TabIndex = 11
        Me.KryptonTextBox29.Text = "01/01/2010"
        '
        'KryptonTextBox28
        '
        Me.KryptonTextBox28.Location = New System.Drawing.Point(400, 159)
        Me.KryptonTextBox28.Name = "KryptonTextBox28"
        Me.KryptonTextBox28.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox28.TabIndex = 10
        Me.KryptonTextBox28.Text = "23.345"
        '
        'KryptonTextBox27
        '
        Me.KryptonTextBox27.Location = New System.Drawing.Point(400, 129)
        Me.KryptonTextBox27.Name = "KryptonTextBox27"
        Me.KryptonTextBox27.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox27.TabIndex = 9
        Me.KryptonTextBox27.Text = "100"
        '
        'KryptonTextBox26
        '
        Me.KryptonTextBox26.Location = New System.Drawing.Point(400, 23)
        Me.KryptonTextBox26.Name = "KryptonTextBox26"
        Me.KryptonTextBox26.Size = New System.Drawing.Size(100, 20)
        Me.KryptonTextBox26.TabIndex = 8
        Me.KryptonTextBox26.Text = "CSCO"
        '
        'KryptonLabel67
        '
        Me.KryptonLabel67.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabel67.Location = New System.Drawing.Point(225, 185)
        Me.KryptonLabel67.Name = "KryptonLabel67"
        Me.KryptonLabel67.Size = New System.Drawing.Size(83, 26)
        Me.KryptonLabel67.TabIndex = 7
        Me.KryptonLabel67.Text = "Commission"
        Me.KryptonLabel67.Values.ExtraText = ""
        Me.KryptonLabel67.Values.Image = Nothing
        Me.KryptonLabel67.Values.Text = "Commission"
        '
        'KryptonLabel66
        '
        Me.KryptonLabel66.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabel66.Location = New System.Drawing.Point(270, 213)
        Me.KryptonLabel66.Name = "KryptonLabel66"
        Me.KryptonLabel66.Size = New System.Drawing.Size(32, 26)
        Me.KryptonLabel66.TabIndex = 6
        Me.KryptonLabel66.Text = "Fee"
        Me.KryptonLabel66.Values.ExtraText = ""
        Me.KryptonLabel66.Values.Image = Nothing
        Me.KryptonLabel66.Values.Text = "Fee"
        '
        'KryptonRadioButton8
        '
        Me.KryptonRadioButton8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonRadioButton8.Location = New System.Drawing.Point(204, 243)
        Me.KryptonRadioButton8.Name = "KryptonRadioButton8"
        Me.KryptonRadioButton8.Size = New System.Drawing.Size(110, 26)
        Me.KryptonRadioButton8.TabIndex = 5
        Me.KryptonRadioButton8.Text = "Total Proceeds"
        Me.KryptonRadioButton8.Values.ExtraText = ""
        Me.KryptonRadioButton8.Values.Image = Nothing
        Me.KryptonRadioButton8.Values.Text = "Total Proceeds"
        '
        'KryptonRadioButton7
        '
        Me.KryptonRadioButton7.Checked = True
        Me.KryptonRadioButton7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonRadioButton7.Location = New System.Drawing.Point(201, 157)
        Me.KryptonRadioButton7.Name = "KryptonRadioButton7"
        Me.KryptonRadioButton7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KryptonRadioButton7.Size = New System.Drawing.Size(112, 26)
        Me.KryptonRadioButton7.TabIndex = 4
        Me.KryptonRadioButton7.Text = "Price per Share"
        Me.KryptonRadioButton7.Values.ExtraText = ""
        Me.KryptonRadioButton7.Values.Image = Nothing
        Me.KryptonRadioButton7.Values.Text = "Price per Share"
        '
        'KryptonLabel65
        '
        Me.KryptonLabel65.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabel65.Location = New System.Drawing.Point(253, 129)
        Me.KryptonLabel65.Name = "KryptonLabel65"
        Me.KryptonLabel65.Size = New System.Drawing.Size(51, 26)
        Me.KryptonLabel65.TabIndex = 3
        Me.KryptonLabel65.Text = "Shares"
        Me.KryptonLabel65.Values.ExtraText = ""
        Me.KryptonLabel65.Values.Image = Nothing
        Me.KryptonLabel65.Values.Text = "Shares"
        '
        'KryptonLabel64
        '
        Me.KryptonLabel64.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabel64.Location = New System.Drawing.Point(257, 50)
        Me.KryptonLabel64.Name = "KryptonLabel64"
        Me.KryptonLabel64.Size = New System.Drawing.Size(50, 26)
        Me.KryptonLabel64.TabIndex = 2
        Me.KryptonLabel64.Text = "Action"
        Me.KryptonLabel64.Values.ExtraText = ""
        Me.KryptonLabel64.Values.Image = Nothing
        Me.KryptonLabel64.Values.Text = "Action"
        '
        'KryptonLabel62
        '
        Me.KryptonLabel62.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabel62.Location = New System.Drawing.Point(251, 22)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(56, 26)
        Me.KryptonLabel62.TabIndex = 0
        Me.KryptonLabel62.Text = "Symbol"
        Me.KryptonLabel62.Values.ExtraText = ""
        Me.KryptonLabel62.Values.Image = Nothing
        Me.KryptonLabel62.Values.Text = "Symbol"
    End Sub

End Class
