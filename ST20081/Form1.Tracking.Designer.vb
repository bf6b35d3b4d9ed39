Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTrackingPage()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnmatched_save.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnmatched_save.Values.Text = "Save and Proceed"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(145, 285)
        Me.KryptonButton4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(90, 53)
        Me.KryptonButton4.TabIndex = 4
        Me.KryptonButton4.Text = "Style Old"
        Me.KryptonButton4.Values.ExtraText = ""
        Me.KryptonButton4.Values.Image = Nothing
        Me.KryptonButton4.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton4.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton4.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton4.Values.Text = "Style Old"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(120, 213)
        Me.KryptonButton3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(90, 48)
        Me.KryptonButton3.TabIndex = 3
        Me.KryptonButton3.Text = "Style XP"
        Me.KryptonButton3.Values.ExtraText = ""
        Me.KryptonButton3.Values.Image = Nothing
        Me.KryptonButton3.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton3.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton3.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton3.Values.Text = "Style XP"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(217, 61)
        Me.KryptonButton1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(88, 43)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Text = "Style Blue"
        Me.KryptonButton1.Values.ExtraText = ""
        Me.KryptonButton1.Values.Image = CType(resources.GetObject("KryptonButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonButton1.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton1.Values.Text = "Style Blue"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(120, 135)
        Me.KryptonButton2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(90, 51)
        Me.KryptonButton2.TabIndex = 2
        Me.KryptonButton2.Text = "Style Black"
        Me.KryptonButton2.Values.ExtraText = ""
        Me.KryptonButton2.Values.Image = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton2.Values.Text = "Style Black"
        '
        'KryptonPage19
        '
        Me.KryptonPage19.Controls.Add(Me.KryptonSplitContainer9)
        Me.KryptonPage19.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage19.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage19.Name = "KryptonPage19"
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.Size = New System.Drawing.Size(723, 410)
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage19.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage19.Text = "Tracking"
        Me.KryptonPage19.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage19.UniqueName = "48F1688F1A82460948F1688F1A824609"
        '
        'KryptonSplitContainer9
        '
        Me.KryptonSplitContainer9.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer9.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer9.IsSplitterFixed = True
        Me.KryptonSplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer9.Name = "KryptonSplitContainer9"
        Me.KryptonSplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer9.Panel1
        '
        Me.KryptonSplitContainer9.Panel1.Controls.Add(Me.KryptonButton14)
        Me.KryptonSplitContainer9.Panel1.Controls.Add(Me.marketgrid)
        Me.KryptonSplitContainer9.Panel1.PanelBackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        '
        'KryptonSplitContainer9.Panel2
        '
        Me.KryptonSplitContainer9.Panel2.Controls.Add(Me.tracknav)
        Me.KryptonSplitContainer9.Panel2.PanelBackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonSplitContainer9.Size = New System.Drawing.Size(723, 410)
        Me.KryptonSplitContainer9.SplitterDistance = 70
        Me.KryptonSplitContainer9.SplitterWidth = 1
        Me.KryptonSplitContainer9.TabIndex = 0
        '
        'KryptonButton14
        '
        Me.KryptonButton14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonButton14.Location = New System.Drawing.Point(0, 52)
        Me.KryptonButton14.Name = "KryptonButton14"
        Me.KryptonButton14.Size = New System.Drawing.Size(723, 18)
        Me.KryptonButton14.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton14.TabIndex = 1
        Me.KryptonButton14.Text = "KryptonButton14"
        Me.KryptonButton14.Values.ExtraText = ""
        Me.KryptonButton14.Values.Image = Nothing
        Me.KryptonButton14.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton14.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton14.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton14.Values.Text = "KryptonButton14"
        '
        'marketgrid
        '
        ' Row 1 of the index strip is filled by code: Mono shows a new-row line's defaults, not its values.
        Me.marketgrid.AllowUserToAddRows = False
        Me.marketgrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.marketgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.marketgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.marketgrid.Dock = System.Windows.Forms.DockStyle.Top
        '
        '
        '
        Me.marketgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.marketgrid.GridStyles.StyleBackground = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.marketgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.marketgrid.Location = New System.Drawing.Point(0, 0)
        Me.marketgrid.Name = "marketgrid"
        Me.marketgrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.marketgrid.RowHeadersVisible = False
        Me.marketgrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.marketgrid.Size = New System.Drawing.Size(723, 45)
        Me.marketgrid.StateCommon.BackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.marketgrid.StateCommon.DataCell.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.marketgrid.StateCommon.DataCell.Content.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.marketgrid.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.FillWeight = 20.0!
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.FillWeight = 20.0!
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'tracknav
        '
        Me.tracknav.Bar.CheckButtonStyle = CType(4, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.tracknav.Bar.TabBorderStyle = CType(2, ComponentFactory.Krypton.Toolkit.TabBorderStyle)
        Me.tracknav.Button.CloseButton.ExtraText = ""
        Me.tracknav.Button.CloseButton.Image = Nothing
        Me.tracknav.Button.CloseButton.Text = ""
        Me.tracknav.Button.CloseButton.UniqueName = "A520A9FA89954BDCA520A9FA89954BDC"
        Me.tracknav.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.tracknav.Button.ContextButton.ExtraText = ""
        Me.tracknav.Button.ContextButton.Image = Nothing
        Me.tracknav.Button.ContextButton.Text = ""
        Me.tracknav.Button.ContextButton.UniqueName = "996BA319E31B4DB4996BA319E31B4DB4"
        Me.tracknav.Button.NextButton.ExtraText = ""
        Me.tracknav.Button.NextButton.Image = Nothing
        Me.tracknav.Button.NextButton.Text = ""
        Me.tracknav.Button.NextButton.UniqueName = "08DFF16DC73E473A08DFF16DC73E473A"
        Me.tracknav.Button.PreviousButton.ExtraText = ""
        Me.tracknav.Button.PreviousButton.Image = Nothing
        Me.tracknav.Button.PreviousButton.Text = ""
        Me.tracknav.Button.PreviousButton.UniqueName = "AE7D3BE02F8F4AC4AE7D3BE02F8F4AC4"
        Me.tracknav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tracknav.Header.HeaderValuesPrimary.Description = ""
        Me.tracknav.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.tracknav.Header.HeaderValuesPrimary.Image = Nothing
        Me.tracknav.Header.HeaderValuesSecondary.Description = ""
        Me.tracknav.Header.HeaderValuesSecondary.Heading = " "
        Me.tracknav.Header.HeaderValuesSecondary.Image = Nothing
        Me.tracknav.Location = New System.Drawing.Point(0, 0)
        Me.tracknav.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tracknav.Name = "tracknav"
        Me.tracknav.NavigatorMode = CType(17, ComponentFactory.Krypton.Navigator.NavigatorMode)
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage27, Me.KryptonPage28, Me.KryptonPage29, Me.KryptonPage11})
        Me.tracknav.SelectedIndex = 2
        Me.tracknav.Size = New System.Drawing.Size(723, 339)
        Me.tracknav.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.tracknav.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.tracknav.TabIndex = 2
        Me.tracknav.Text = "KryptonNavigator1"
        '
        'KryptonPage27
        '
        Me.KryptonPage27.Controls.Add(Me.KryptonSplitContainer10)
        Me.KryptonPage27.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage27.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage27.Name = "KryptonPage27"
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.Size = New System.Drawing.Size(743, 333)
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage27.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage27.Text = "Unrealized gains"
        Me.KryptonPage27.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage27.UniqueName = "B2E88D3831AA44A0B2E88D3831AA44A0"
        '
        'KryptonSplitContainer10
        '
        Me.KryptonSplitContainer10.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer10.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer10.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer10.Name = "KryptonSplitContainer10"
        Me.KryptonSplitContainer10.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer10.Panel1
        '
        Me.KryptonSplitContainer10.Panel1.Controls.Add(Me.currGridView)
        '
        'KryptonSplitContainer10.Panel2
        '
        Me.KryptonSplitContainer10.Panel2.Controls.Add(Me.currGridView_totals)
        Me.KryptonSplitContainer10.Panel2.PanelBackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonSplitContainer10.Size = New System.Drawing.Size(743, 333)
        Me.KryptonSplitContainer10.SplitterDistance = 307
        Me.KryptonSplitContainer10.SplitterWidth = 1
        Me.KryptonSplitContainer10.TabIndex = 1
        '
        'currGridView
        '
        Me.currGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.currGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.currGridView.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.currGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.currGridView.GridStyles.StyleBackground = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView.Location = New System.Drawing.Point(0, 0)
        Me.currGridView.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.currGridView.Name = "currGridView"
        Me.currGridView.RowHeadersVisible = False
        Me.currGridView.Size = New System.Drawing.Size(743, 307)
        Me.currGridView.StateCommon.BackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView.TabIndex = 7
        '
        'currGridView_totals
        '
        Me.currGridView_totals.AllowUserToAddRows = False
        Me.currGridView_totals.AllowUserToDeleteRows = False
        Me.currGridView_totals.AllowUserToResizeColumns = False
        Me.currGridView_totals.AllowUserToResizeRows = False
        Me.currGridView_totals.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.currGridView_totals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.currGridView_totals.ColumnHeadersVisible = False
        Me.currGridView_totals.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.currGridView_totals.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.currGridView_totals.GridStyles.StyleBackground = CType(2, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView_totals.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_totals.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_totals.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_totals.Location = New System.Drawing.Point(0, 0)
        Me.currGridView_totals.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.currGridView_totals.MultiSelect = False
        Me.currGridView_totals.Name = "currGridView_totals"
        Me.currGridView_totals.RowHeadersVisible = False
        Me.currGridView_totals.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.currGridView_totals.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.currGridView_totals.Size = New System.Drawing.Size(743, 25)
        Me.currGridView_totals.StateCommon.BackStyle = CType(2, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView_totals.TabIndex = 0
        '
        'KryptonPage28
        '
        Me.KryptonPage28.Controls.Add(Me.KryptonSplitContainer11)
        Me.KryptonPage28.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage28.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage28.Name = "KryptonPage28"
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.Size = New System.Drawing.Size(743, 333)
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage28.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage28.Text = "Unrealized with wash sale adj"
        Me.KryptonPage28.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage28.UniqueName = "64F9A57FD3E34F8264F9A57FD3E34F82"
        '
        'KryptonSplitContainer11
        '
        Me.KryptonSplitContainer11.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer11.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer11.Name = "KryptonSplitContainer11"
        Me.KryptonSplitContainer11.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer11.Panel1
        '
        Me.KryptonSplitContainer11.Panel1.Controls.Add(Me.currGridView_wash)
        '
        'KryptonSplitContainer11.Panel2
        '
        Me.KryptonSplitContainer11.Panel2.PanelBackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonSplitContainer11.Size = New System.Drawing.Size(743, 333)
        Me.KryptonSplitContainer11.SplitterDistance = 307
        Me.KryptonSplitContainer11.SplitterWidth = 1
        Me.KryptonSplitContainer11.TabIndex = 0
        '
        'currGridView_wash
        '
        Me.currGridView_wash.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.currGridView_wash.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.currGridView_wash.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.currGridView_wash.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.currGridView_wash.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.currGridView_wash.GridStyles.StyleBackground = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView_wash.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_wash.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_wash.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.currGridView_wash.Location = New System.Drawing.Point(0, 0)
        Me.currGridView_wash.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.currGridView_wash.Name = "currGridView_wash"
        Me.currGridView_wash.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.currGridView_wash.Size = New System.Drawing.Size(743, 307)
        Me.currGridView_wash.StateCommon.BackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.currGridView_wash.TabIndex = 0
        '
        'KryptonPage29
        '
        Me.KryptonPage29.Controls.Add(Me.KryptonSplitContainer12)
        Me.KryptonPage29.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage29.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage29.Name = "KryptonPage29"
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.Size = New System.Drawing.Size(723, 339)
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage29.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage29.Text = "All gains and losses"
        Me.KryptonPage29.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage29.UniqueName = "D4C9D256A0344636D4C9D256A0344636"
        '
        'KryptonSplitContainer12
        '
        Me.KryptonSplitContainer12.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer12.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer12.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer12.Name = "KryptonSplitContainer12"
        Me.KryptonSplitContainer12.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer12.Panel1
        '
        Me.KryptonSplitContainer12.Panel1.Controls.Add(Me.allGridView)
        '
        'KryptonSplitContainer12.Panel2
        '
        Me.KryptonSplitContainer12.Panel2.Controls.Add(Me.allGridView_tot)
        Me.KryptonSplitContainer12.Panel2.PanelBackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonSplitContainer12.Size = New System.Drawing.Size(723, 339)
        Me.KryptonSplitContainer12.SplitterDistance = 313
        Me.KryptonSplitContainer12.SplitterWidth = 1
        Me.KryptonSplitContainer12.TabIndex = 1
        '
        'allGridView
        '
        Me.allGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.allGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.allGridView.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.allGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.allGridView.GridStyles.StyleBackground = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.allGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView.Location = New System.Drawing.Point(0, 0)
        Me.allGridView.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.allGridView.Name = "allGridView"
        Me.allGridView.RowHeadersVisible = False
        Me.allGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.allGridView.Size = New System.Drawing.Size(723, 313)
        Me.allGridView.StateCommon.BackStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.allGridView.TabIndex = 0
        '
        'allGridView_tot
        '
        Me.allGridView_tot.AllowUserToAddRows = False
        Me.allGridView_tot.AllowUserToDeleteRows = False
        Me.allGridView_tot.AllowUserToResizeColumns = False
    End Sub

End Class
