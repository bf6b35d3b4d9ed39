Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeOnlineImportPage()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedNormal.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor1 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor2 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextCheckedTracking.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.Ribbon.RibbonTab.StateTracking.TextColor = System.Drawing.Color.Empty
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonCheckedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonCheckedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonCheckedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonCheckedHighlight = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonCheckedHighlightBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedHighlight = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonPressedHighlightBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedHighlight = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.ButtonSelectedHighlightBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.CheckBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.CheckPressedBackground = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.CheckSelectedBackground = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.OverflowButtonGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.OverflowButtonGradientEnd = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Button.OverflowButtonGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Grip.GripDark = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Grip.GripLight = System.Drawing.Color.Transparent
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginGradientEnd = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginRevealedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginRevealedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.ImageMarginRevealedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemPressedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemPressedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemPressedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemSelected = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemSelectedGradientBegin = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemSelectedGradientEnd = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Menu.MenuItemText = System.Drawing.Color.White
        Me.kryptonPaletteCustom.ToolMenuStatus.MenuStrip.MenuStripGradientBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.MenuStrip.MenuStripGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.MenuStrip.MenuStripText = System.Drawing.Color.WhiteSmoke
        Me.kryptonPaletteCustom.ToolMenuStatus.Rafting.RaftingContainerGradientBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Rafting.RaftingContainerGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Separator.SeparatorDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.Separator.SeparatorLight = System.Drawing.Color.Transparent
        Me.kryptonPaletteCustom.ToolMenuStatus.StatusStrip.StatusStripGradientBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.StatusStrip.StatusStripGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.StatusStrip.StatusStripText = System.Drawing.Color.WhiteSmoke
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripBorder = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripContentPanelGradientBegin = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripContentPanelGradientEnd = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripDropDownBackground = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripGradientBegin = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripGradientEnd = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripPanelGradientBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripPanelGradientEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.kryptonPaletteCustom.ToolMenuStatus.ToolStrip.ToolStripText = System.Drawing.Color.WhiteSmoke
        Me.kryptonPaletteCustom.ToolMenuStatus.UseRoundedEdges = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        '
        'Onlinepage
        '
        Me.Onlinepage.Controls.Add(Me.KryptonGroup1)
        Me.Onlinepage.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Onlinepage.Name = "Onlinepage"
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.Size = New System.Drawing.Size(717, 297)
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Onlinepage.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Onlinepage.Text = "Online Import"
        Me.Onlinepage.ToolTipTitle = "Page ToolTip"
        Me.Onlinepage.UniqueName = "9258327238C549019258327238C54901"
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroup1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonGroup3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel35)
        Me.KryptonGroup1.Panel.Controls.Add(Me.onlineacctComboBox)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel27)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel26)
        Me.KryptonGroup1.Panel.Controls.Add(Me.DateTimePicker2)
        Me.KryptonGroup1.Panel.Controls.Add(Me.DateTimePicker1)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel24)
        Me.KryptonGroup1.Size = New System.Drawing.Size(717, 297)
        Me.KryptonGroup1.TabIndex = 3
        Me.KryptonGroup1.Visible = False
        '
        'KryptonGroup3
        '
        Me.KryptonGroup3.Location = New System.Drawing.Point(196, 120)
        Me.KryptonGroup3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonGroup3.Name = "KryptonGroup3"
        '
        'KryptonGroup3.Panel
        '
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonRadioButton4)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonRadioButton3)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel25)
        Me.KryptonGroup3.Size = New System.Drawing.Size(340, 83)
        Me.KryptonGroup3.TabIndex = 11
        '
        'KryptonRadioButton4
        '
        Me.KryptonRadioButton4.Checked = True
        Me.KryptonRadioButton4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonRadioButton4.Location = New System.Drawing.Point(49, 53)
        Me.KryptonRadioButton4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton4.Name = "KryptonRadioButton4"
        Me.KryptonRadioButton4.Size = New System.Drawing.Size(194, 29)
        Me.KryptonRadioButton4.TabIndex = 6
        Me.KryptonRadioButton4.Text = "Specify Date Range"
        Me.KryptonRadioButton4.Values.ExtraText = ""
        Me.KryptonRadioButton4.Values.Image = Nothing
        Me.KryptonRadioButton4.Values.Text = "Specify Date Range"
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControlPanel
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(49, 8)
        Me.KryptonRadioButton3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(291, 29)
        Me.KryptonRadioButton3.TabIndex = 5
        Me.KryptonRadioButton3.Text = "Download All Available Trades"
        Me.KryptonRadioButton3.Values.ExtraText = ""
        Me.KryptonRadioButton3.Values.Image = Nothing
        Me.KryptonRadioButton3.Values.Text = "Download All Available Trades"
        '
        'KryptonLabel25
        '
        Me.KryptonLabel25.Location = New System.Drawing.Point(49, 35)
        Me.KryptonLabel25.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.Size = New System.Drawing.Size(24, 20)
        Me.KryptonLabel25.TabIndex = 3
        Me.KryptonLabel25.Text = "Or"
        Me.KryptonLabel25.Values.ExtraText = ""
        Me.KryptonLabel25.Values.Image = Nothing
        Me.KryptonLabel25.Values.Text = "Or"
        '
        'KryptonLabel35
        '
        Me.KryptonLabel35.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControlPanel
        Me.KryptonLabel35.Location = New System.Drawing.Point(241, 9)
        Me.KryptonLabel35.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel35.Name = "KryptonLabel35"
        Me.KryptonLabel35.Size = New System.Drawing.Size(285, 29)
        Me.KryptonLabel35.TabIndex = 10
        Me.KryptonLabel35.Text = "Select Account and Date Range"
        Me.KryptonLabel35.Values.ExtraText = ""
        Me.KryptonLabel35.Values.Image = Nothing
        Me.KryptonLabel35.Values.Text = "Select Account and Date Range"
        '
        'onlineacctComboBox
        '
        Me.onlineacctComboBox.DropDownWidth = 121
        Me.onlineacctComboBox.FormattingEnabled = False
        Me.onlineacctComboBox.Location = New System.Drawing.Point(351, 77)
        Me.onlineacctComboBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.onlineacctComboBox.Name = "onlineacctComboBox"
        Me.onlineacctComboBox.Size = New System.Drawing.Size(121, 21)
        Me.onlineacctComboBox.TabIndex = 9
        Me.onlineacctComboBox.Text = "11111111"
        '
        'KryptonLabel27
        '
        Me.KryptonLabel27.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControlPanel
        Me.KryptonLabel27.Location = New System.Drawing.Point(462, 235)
        Me.KryptonLabel27.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.Size = New System.Drawing.Size(50, 29)
        Me.KryptonLabel27.TabIndex = 8
        Me.KryptonLabel27.Text = "End:"
        Me.KryptonLabel27.Values.ExtraText = ""
        Me.KryptonLabel27.Values.Image = Nothing
        Me.KryptonLabel27.Values.Text = "End:"
        '
        'KryptonLabel26
        '
        Me.KryptonLabel26.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControlPanel
        Me.KryptonLabel26.Location = New System.Drawing.Point(196, 235)
        Me.KryptonLabel26.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.Size = New System.Drawing.Size(60, 29)
        Me.KryptonLabel26.TabIndex = 7
        Me.KryptonLabel26.Text = "Start:"
        Me.KryptonLabel26.Values.ExtraText = ""
        Me.KryptonLabel26.Values.Image = Nothing
        Me.KryptonLabel26.Values.Text = "Start:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(526, 235)
        Me.DateTimePicker2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(89, 20)
        Me.DateTimePicker2.TabIndex = 6
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(270, 235)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker1.TabIndex = 5
        '
        'KryptonLabel24
        '
        Me.KryptonLabel24.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControlPanel
        Me.KryptonLabel24.Location = New System.Drawing.Point(196, 77)
        Me.KryptonLabel24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(155, 29)
        Me.KryptonLabel24.TabIndex = 0
        Me.KryptonLabel24.Text = "Online Accounts"
        Me.KryptonLabel24.Values.ExtraText = ""
        Me.KryptonLabel24.Values.Image = Nothing
        Me.KryptonLabel24.Values.Text = "Online Accounts"
        '
        'fimport1
        '
        Me.fimport1.Controls.Add(Me.mapgrid2)
        Me.fimport1.MinimumSize = New System.Drawing.Size(50, 50)
        Me.fimport1.Name = "fimport1"
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.Size = New System.Drawing.Size(728, 316)
        Me.fimport1.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.fimport1.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.fimport1.Text = "fimport2"
        Me.fimport1.ToolTipTitle = "Page ToolTip"
        Me.fimport1.UniqueName = "AA3818AD00094E93AA3818AD00094E93"
        '
        'mapgrid2
        '
        Me.mapgrid2.AllowDrop = True
        ' One row a field of the file: Mono reads the cells of a grid's new row as empty, so the last field could not be mapped there.
        Me.mapgrid2.AllowUserToAddRows = False
        Me.mapgrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.mapgrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewComboBoxColumn2})
        Me.mapgrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mapgrid2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.mapgrid2.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet2007
        Me.mapgrid2.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.mapgrid2.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mapgrid2.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mapgrid2.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.mapgrid2.Location = New System.Drawing.Point(0, 0)
        Me.mapgrid2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mapgrid2.Name = "mapgrid2"
        Me.mapgrid2.Palette = Me.kryptonPaletteCustom
        Me.mapgrid2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.mapgrid2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mapgrid2.RowHeadersVisible = False
        Me.mapgrid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.mapgrid2.Size = New System.Drawing.Size(728, 316)
        Me.mapgrid2.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.mapgrid2.TabIndex = 3
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Row1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Row2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Row3"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewComboBoxColumn2
        '
        DataGridViewCellStyle1.NullValue = "Ignore"
        Me.DataGridViewComboBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewComboBoxColumn2.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.DataGridViewComboBoxColumn2.HeaderText = "Map your Data?"
        Me.DataGridViewComboBoxColumn2.Items.AddRange(New Object() {"Ignore", "Action", "Symbol", "Quantity", "Buy Date", "Sell date", "Buy Amount", "Sell Amount", "Buy Price", "Sell Price", "Gains_or_loss"})
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'actionCheckBox
        '
        Me.actionCheckBox.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.[Default]
        Me.actionCheckBox.Location = New System.Drawing.Point(28, 21)
        Me.actionCheckBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.actionCheckBox.Name = "actionCheckBox"
        Me.actionCheckBox.Size = New System.Drawing.Size(732, 26)
        Me.actionCheckBox.TabIndex = 0
        Me.actionCheckBox.Text = "Check This Box if  no  action filed is in the file, If quantity is negative then t" & _
            "rade is Sell  , If quantity is positive trade is Buy "
        Me.actionCheckBox.Values.ExtraText = ""
        Me.actionCheckBox.Values.Image = Nothing
        Me.actionCheckBox.Values.Text = "Check This Box if  no  action filed is in the file, If quantity is negative then t" & _
            "rade is Sell  , If quantity is positive trade is Buy "
        Me.actionCheckBox.Visible = False
        '
        'KryptonPage3
        '
        Me.KryptonPage3.Controls.Add(Me.KryptonSplitContainer3)
        Me.KryptonPage3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage3.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage3.Name = "KryptonPage3"
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.Size = New System.Drawing.Size(728, 365)
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage3.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage3.Text = "Trades"
        Me.KryptonPage3.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage3.UniqueName = "1AF6BB4A0BCC44A81AF6BB4A0BCC44A8"
        '
        'KryptonSplitContainer3
        '
        Me.KryptonSplitContainer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer3.Name = "KryptonSplitContainer3"
        Me.KryptonSplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer3.Panel1
        '
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.symcombo)
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.symoptcombo)
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.symlabel)
        Me.KryptonSplitContainer3.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundRibbon
        '
        'KryptonSplitContainer3.Panel2
        '
        Me.KryptonSplitContainer3.Panel2.Controls.Add(Me.impnav1)
        Me.KryptonSplitContainer3.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundRibbon
        Me.KryptonSplitContainer3.Size = New System.Drawing.Size(728, 365)
        Me.KryptonSplitContainer3.SplitterDistance = 32
        Me.KryptonSplitContainer3.TabIndex = 1
        '
        'symcombo
        '
        Me.symcombo.DropDownWidth = 121
        Me.symcombo.FormattingEnabled = False
        Me.symcombo.Location = New System.Drawing.Point(132, 3)
        Me.symcombo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.symcombo.Name = "symcombo"
        Me.symcombo.Size = New System.Drawing.Size(155, 21)
        Me.symcombo.Sorted = True
        Me.symcombo.TabIndex = 1
        Me.symcombo.Text = "Symbol"
        '
        'symoptcombo
        '
        Me.symoptcombo.DropDownWidth = 170
        Me.symoptcombo.FormattingEnabled = False
        Me.symoptcombo.Location = New System.Drawing.Point(134, 3)
        Me.symoptcombo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.symoptcombo.Name = "symoptcombo"
        Me.symoptcombo.Size = New System.Drawing.Size(161, 21)
        Me.symoptcombo.Sorted = True
        Me.symoptcombo.TabIndex = 2
        Me.symoptcombo.Text = "Opt Symbol"
        Me.symoptcombo.Visible = False
        '
        'symlabel
        '
        Me.symlabel.Location = New System.Drawing.Point(14, 3)
        Me.symlabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.symlabel.Name = "symlabel"
        Me.symlabel.Size = New System.Drawing.Size(94, 20)
        Me.symlabel.TabIndex = 0
        Me.symlabel.Text = "Filer by Symbol"
        Me.symlabel.Values.ExtraText = ""
        Me.symlabel.Values.Image = Nothing
        Me.symlabel.Values.Text = "Filer by Symbol"
        '
        'impnav1
        '
        Me.impnav1.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.ContextNextPrevious
        Me.impnav1.Button.CloseButton.ExtraText = ""
        Me.impnav1.Button.CloseButton.Image = Nothing
        Me.impnav1.Button.CloseButton.Text = ""
        Me.impnav1.Button.CloseButton.UniqueName = "07285135BEBD431807285135BEBD4318"
        Me.impnav1.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.impnav1.Button.ContextButton.ExtraText = ""
        Me.impnav1.Button.ContextButton.Image = Nothing
        Me.impnav1.Button.ContextButton.Text = ""
        Me.impnav1.Button.ContextButton.UniqueName = "19AD1E4541044A3519AD1E4541044A35"
        Me.impnav1.Button.NextButton.ExtraText = ""
        Me.impnav1.Button.NextButton.Image = Nothing
        Me.impnav1.Button.NextButton.Text = ""
        Me.impnav1.Button.NextButton.UniqueName = "2F872D078E784AB12F872D078E784AB1"
        Me.impnav1.Button.PreviousButton.ExtraText = ""
        Me.impnav1.Button.PreviousButton.Image = Nothing
        Me.impnav1.Button.PreviousButton.Text = ""
        Me.impnav1.Button.PreviousButton.UniqueName = "3058BAB42A294EB93058BAB42A294EB9"
        Me.impnav1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.impnav1.Header.HeaderValuesPrimary.Description = ""
        Me.impnav1.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.impnav1.Header.HeaderValuesPrimary.Image = Nothing
        Me.impnav1.Header.HeaderValuesSecondary.Description = ""
        Me.impnav1.Header.HeaderValuesSecondary.Heading = " "
        Me.impnav1.Header.HeaderValuesSecondary.Image = Nothing
        Me.impnav1.Location = New System.Drawing.Point(0, 0)
        Me.impnav1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.impnav1.Name = "impnav1"
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav1.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav1.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.stocks, Me.Options})
        Me.impnav1.SelectedIndex = 0
        Me.impnav1.Size = New System.Drawing.Size(728, 328)
        Me.impnav1.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav1.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav1.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav1.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav1.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav1.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav1.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impnav1.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.impnav1.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impnav1.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impnav1.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impnav1.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impnav1.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
    End Sub

End Class
