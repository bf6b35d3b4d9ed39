Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMatchGrids()
        '
        'totgridall
        '
        Me.totgridall.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.totgridall.ColumnHeadersVisible = False
        Me.totgridall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.totgridall.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.totgridall.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.totgridall.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgridall.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgridall.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgridall.Location = New System.Drawing.Point(0, 0)
        Me.totgridall.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.totgridall.MultiSelect = False
        Me.totgridall.Name = "totgridall"
        Me.totgridall.RowHeadersVisible = False
        Me.totgridall.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.totgridall.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.totgridall.Size = New System.Drawing.Size(719, 25)
        Me.totgridall.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.totgridall.TabIndex = 0
        '
        'KryptonPage4
        '
        Me.KryptonPage4.Controls.Add(Me.KryptonSplitContainer4)
        Me.KryptonPage4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage4.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage4.Name = "KryptonPage4"
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.Size = New System.Drawing.Size(719, 332)
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage4.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage4.Text = "Matched Stocks"
        Me.KryptonPage4.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage4.UniqueName = "64F9A57FD3E34F8264F9A57FD3E34F82"
        '
        'KryptonSplitContainer4
        '
        Me.KryptonSplitContainer4.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer4.Name = "KryptonSplitContainer4"
        Me.KryptonSplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer4.Panel1
        '
        Me.KryptonSplitContainer4.Panel1.Controls.Add(Me.matchgrid)
        '
        'KryptonSplitContainer4.Panel2
        '
        Me.KryptonSplitContainer4.Panel2.Controls.Add(Me.totgrid)
        Me.KryptonSplitContainer4.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.KryptonSplitContainer4.Size = New System.Drawing.Size(719, 332)
        Me.KryptonSplitContainer4.SplitterDistance = 306
        Me.KryptonSplitContainer4.SplitterWidth = 1
        Me.KryptonSplitContainer4.TabIndex = 0
        '
        'matchgrid
        '
        Me.matchgrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.matchgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.matchgrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.matchgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.matchgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.matchgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.matchgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.matchgrid.Location = New System.Drawing.Point(0, 0)
        Me.matchgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchgrid.Name = "matchgrid"
        Me.matchgrid.RowHeadersVisible = False
        Me.matchgrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.matchgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.matchgrid.Size = New System.Drawing.Size(719, 306)
        Me.matchgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.matchgrid.StateCommon.HeaderColumn.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.matchgrid.TabIndex = 0
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ConvertShortToLongOrShortToLongToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(258, 70)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(257, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(257, 22)
        Me.ToolStripMenuItem2.Text = "Delete Selected"
        '
        'ConvertShortToLongOrShortToLongToolStripMenuItem
        '
        Me.ConvertShortToLongOrShortToLongToolStripMenuItem.Name = "ConvertShortToLongOrShortToLongToolStripMenuItem"
        Me.ConvertShortToLongOrShortToLongToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ConvertShortToLongOrShortToLongToolStripMenuItem.Text = "Convert Short to Long or Short to Long"
        '
        'totgrid
        '
        Me.totgrid.AllowUserToAddRows = False
        Me.totgrid.AllowUserToDeleteRows = False
        Me.totgrid.AllowUserToResizeColumns = False
        Me.totgrid.AllowUserToResizeRows = False
        Me.totgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.totgrid.ColumnHeadersVisible = False
        Me.totgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.totgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.totgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.totgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.totgrid.Location = New System.Drawing.Point(0, 0)
        Me.totgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.totgrid.MultiSelect = False
        Me.totgrid.Name = "totgrid"
        Me.totgrid.RowHeadersVisible = False
        Me.totgrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.totgrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.totgrid.Size = New System.Drawing.Size(719, 25)
        Me.totgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.totgrid.TabIndex = 0
        '
        'KryptonPage5
        '
        Me.KryptonPage5.Controls.Add(Me.KryptonSplitContainer7)
        Me.KryptonPage5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage5.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage5.Name = "KryptonPage5"
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.Size = New System.Drawing.Size(741, 346)
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage5.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage5.Text = "Matched Options"
        Me.KryptonPage5.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage5.UniqueName = "D4C9D256A0344636D4C9D256A0344636"
        '
        'KryptonSplitContainer7
        '
        Me.KryptonSplitContainer7.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.KryptonSplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer7.Name = "KryptonSplitContainer7"
        Me.KryptonSplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer7.Panel1
        '
        Me.KryptonSplitContainer7.Panel1.Controls.Add(Me.optmatchgrid)
        '
        'KryptonSplitContainer7.Panel2
        '
        Me.KryptonSplitContainer7.Panel2.Controls.Add(Me.opttotgrid)
        Me.KryptonSplitContainer7.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.KryptonSplitContainer7.Size = New System.Drawing.Size(741, 346)
        Me.KryptonSplitContainer7.SplitterDistance = 320
        Me.KryptonSplitContainer7.SplitterWidth = 1
        Me.KryptonSplitContainer7.TabIndex = 1
        '
        'optmatchgrid
        '
        Me.optmatchgrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.optmatchgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.optmatchgrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.optmatchgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optmatchgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.optmatchgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.optmatchgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optmatchgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optmatchgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optmatchgrid.Location = New System.Drawing.Point(0, 0)
        Me.optmatchgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optmatchgrid.Name = "optmatchgrid"
        Me.optmatchgrid.RowHeadersVisible = False
        Me.optmatchgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.optmatchgrid.Size = New System.Drawing.Size(741, 320)
        Me.optmatchgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.optmatchgrid.StateCommon.HeaderColumn.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optmatchgrid.TabIndex = 0
        '
        'opttotgrid
        '
        Me.opttotgrid.AllowUserToAddRows = False
        Me.opttotgrid.AllowUserToDeleteRows = False
        Me.opttotgrid.AllowUserToResizeColumns = False
        Me.opttotgrid.AllowUserToResizeRows = False
        Me.opttotgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.opttotgrid.ColumnHeadersVisible = False
        Me.opttotgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.opttotgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.opttotgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.opttotgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.opttotgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.opttotgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.opttotgrid.Location = New System.Drawing.Point(0, 0)
        Me.opttotgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.opttotgrid.MultiSelect = False
        Me.opttotgrid.Name = "opttotgrid"
        Me.opttotgrid.RowHeadersVisible = False
        Me.opttotgrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.opttotgrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.opttotgrid.Size = New System.Drawing.Size(741, 25)
        Me.opttotgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.opttotgrid.TabIndex = 0
        '
        'matchnavp2
        '
        Me.matchnavp2.Controls.Add(Me.Matchnav2)
        Me.matchnavp2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.matchnavp2.MinimumSize = New System.Drawing.Size(50, 51)
        Me.matchnavp2.Name = "matchnavp2"
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.Size = New System.Drawing.Size(721, 349)
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.matchnavp2.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.matchnavp2.Text = "Unmatched Trades"
        Me.matchnavp2.ToolTipTitle = "Page ToolTip"
        Me.matchnavp2.UniqueName = "EF759D7A78C742B1EF759D7A78C742B1"
        '
        'Matchnav2
        '
        Me.Matchnav2.Button.CloseButton.ExtraText = ""
        Me.Matchnav2.Button.CloseButton.Image = Nothing
        Me.Matchnav2.Button.CloseButton.Text = ""
        Me.Matchnav2.Button.CloseButton.UniqueName = "DF21D0BCB3E546B2DF21D0BCB3E546B2"
        Me.Matchnav2.Button.ContextButton.ExtraText = ""
        Me.Matchnav2.Button.ContextButton.Image = Nothing
        Me.Matchnav2.Button.ContextButton.Text = ""
        Me.Matchnav2.Button.ContextButton.UniqueName = "40C695B02F534B5B40C695B02F534B5B"
        Me.Matchnav2.Button.NextButton.ExtraText = ""
        Me.Matchnav2.Button.NextButton.Image = Nothing
        Me.Matchnav2.Button.NextButton.Text = ""
        Me.Matchnav2.Button.NextButton.UniqueName = "E7972D76E6CB4572E7972D76E6CB4572"
        Me.Matchnav2.Button.PreviousButton.ExtraText = ""
        Me.Matchnav2.Button.PreviousButton.Image = Nothing
        Me.Matchnav2.Button.PreviousButton.Text = ""
        Me.Matchnav2.Button.PreviousButton.UniqueName = "942F57DCA302480A942F57DCA302480A"
        Me.Matchnav2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Matchnav2.Header.HeaderValuesPrimary.Description = ""
        Me.Matchnav2.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.Matchnav2.Header.HeaderValuesPrimary.Image = Nothing
        Me.Matchnav2.Header.HeaderValuesSecondary.Description = ""
        Me.Matchnav2.Header.HeaderValuesSecondary.Heading = " "
        Me.Matchnav2.Header.HeaderValuesSecondary.Image = Nothing
        Me.Matchnav2.Location = New System.Drawing.Point(0, 0)
        Me.Matchnav2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Matchnav2.Name = "Matchnav2"
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage23, Me.KryptonPage24})
        Me.Matchnav2.SelectedIndex = 1
        Me.Matchnav2.Size = New System.Drawing.Size(721, 349)
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Matchnav2.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.Matchnav2.TabIndex = 0
        Me.Matchnav2.Text = "KryptonNavigator2"
        '
        'KryptonPage23
        '
        Me.KryptonPage23.Controls.Add(Me.umstockgrid)
        Me.KryptonPage23.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage23.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage23.Name = "KryptonPage23"
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.Size = New System.Drawing.Size(719, 323)
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage23.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage23.Text = "Open Stocks"
        Me.KryptonPage23.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage23.UniqueName = "9D21A716DA1C47059D21A716DA1C4705"
        '
        'umstockgrid
        '
        Me.umstockgrid.ContextMenuStrip = Me.ContextmatchedMenuStrip1
        Me.umstockgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.umstockgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.umstockgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.umstockgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umstockgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umstockgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umstockgrid.Location = New System.Drawing.Point(0, 0)
        Me.umstockgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.umstockgrid.Name = "umstockgrid"
        Me.umstockgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.umstockgrid.Size = New System.Drawing.Size(719, 323)
        Me.umstockgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.umstockgrid.TabIndex = 1
        '
        'ContextmatchedMenuStrip1
        '
        Me.ContextmatchedMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextmatchedMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.DeleteAllToolStripMenuItem, Me.CloseThisTradeToolStripMenuItem})
        Me.ContextmatchedMenuStrip1.Name = "ContexopytMenuStrip1"
        Me.ContextmatchedMenuStrip1.Size = New System.Drawing.Size(162, 70)
        Me.ContextmatchedMenuStrip1.Text = "Edit Menu"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripMenuItem3.Text = "Select All"
        '
        'DeleteAllToolStripMenuItem
        '
        Me.DeleteAllToolStripMenuItem.Name = "DeleteAllToolStripMenuItem"
        Me.DeleteAllToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DeleteAllToolStripMenuItem.Text = "Delete Selected"
        '
        'CloseThisTradeToolStripMenuItem
        '
        Me.CloseThisTradeToolStripMenuItem.Name = "CloseThisTradeToolStripMenuItem"
        Me.CloseThisTradeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CloseThisTradeToolStripMenuItem.Text = "Close This Trade"
        '
        'KryptonPage24
        '
        Me.KryptonPage24.Controls.Add(Me.umoptgrid)
        Me.KryptonPage24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage24.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage24.Name = "KryptonPage24"
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.Size = New System.Drawing.Size(719, 322)
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage24.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage24.Text = "Open Options"
        Me.KryptonPage24.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage24.UniqueName = "4ED9AD182B5946A04ED9AD182B5946A0"
        '
        'umoptgrid
        '
        Me.umoptgrid.ContextMenuStrip = Me.ContextmatchedMenuStrip1
        Me.umoptgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.umoptgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.umoptgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.umoptgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umoptgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umoptgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.umoptgrid.Location = New System.Drawing.Point(0, 0)
    End Sub
End Class
