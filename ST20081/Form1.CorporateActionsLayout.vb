Imports AxOneWayX


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


#Region "Designer check"
    ''' <summary>
    ''' Lays out the corporate-actions tabs and two further pages by assigning properties to
    ''' controls that already exist as fields of the form. The only object it creates is a resource
    ''' manager, used for one header image. KryptonNavigator3 receives three pages: one for splits,
    ''' one for name changes and one for stock dividends. The splits and name-change pages each hold
    ''' a split container, with a button strip on top and a grid below. The registration page and
    ''' the overview page are also configured, but this method does not add them to
    ''' KryptonNavigator3. The DebuggerStepThrough attribute makes the debugger step over the whole
    ''' method rather than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeCorporateActionsPages()
        ' Reads resources stored under the Form1 type. In this method it is used only once, to
        ' load the primary header image of KryptonHeaderGroup2. If that resource key is absent,
        ' GetObject returns Nothing and the header shows no image.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        ' The navigator's context, next and previous buttons get empty captions, so none of them
        ' shows any text. Each button and page in this method carries its own UniqueName value,
        ' and no two of the values repeat. Copying one of these values onto another element would
        ' give two elements the same identifier.
        Me.KryptonNavigator3.Button.ContextButton.Text = ""
        Me.KryptonNavigator3.Button.ContextButton.UniqueName = "6ADF8CC6EC0A4FF26ADF8CC6EC0A4FF2"
        Me.KryptonNavigator3.Button.NextButton.ExtraText = ""
        ' Nothing means this method assigns no picture of its own to the next button; the same
        ' holds for the previous button further down.
        Me.KryptonNavigator3.Button.NextButton.Image = Nothing
        Me.KryptonNavigator3.Button.NextButton.Text = ""
        Me.KryptonNavigator3.Button.NextButton.UniqueName = "1AE10401352945141AE1040135294514"
        Me.KryptonNavigator3.Button.PreviousButton.ExtraText = ""
        Me.KryptonNavigator3.Button.PreviousButton.Image = Nothing
        Me.KryptonNavigator3.Button.PreviousButton.Text = ""
        Me.KryptonNavigator3.Button.PreviousButton.UniqueName = "A7890C10E01040F7A7890C10E01040F7"
        ' Fill docking makes the navigator take its parent's whole client area whenever the parent
        ' lays out. The Location and Size set below therefore only hold until that first layout
        ' pass.
        Me.KryptonNavigator3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonNavigator3.Header.HeaderValuesPrimary.Description = ""
        ' These header texts appear only when the navigator is in a mode that draws its header.
        ' The secondary heading is a single space rather than empty.
        Me.KryptonNavigator3.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.KryptonNavigator3.Header.HeaderValuesPrimary.Image = Nothing
        Me.KryptonNavigator3.Header.HeaderValuesSecondary.Description = ""
        Me.KryptonNavigator3.Header.HeaderValuesSecondary.Heading = " "
        Me.KryptonNavigator3.Header.HeaderValuesSecondary.Image = Nothing
        Me.KryptonNavigator3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonNavigator3.Name = "KryptonNavigator3"
        ' Every tab drawing colour is set to Color.Empty, for the focus override and for each of
        ' the six states that follow. Empty means no colour is forced, so the active Krypton
        ' palette decides. Putting a real colour in any one of these lines overrides the palette
        ' for that state only. The same block repeats unchanged for every page configured in this
        ' method.
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The order of this array fixes the tab indices: 0 is KryptonPage36 (the splits page), 1
        ' is KryptonPage37 (name changes) and 2 is KryptonPage34 (stock dividends). Code that
        ' selects tabs by index depends on this order. Inserting a page at the front would shift
        ' every later index by one.
        Me.KryptonNavigator3.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage36, Me.KryptonPage37, Me.KryptonPage34})
        ' The index refers to the page list built on the previous line, so the splits page is the
        ' one selected at start-up. Reordering the AddRange array changes which page opens first,
        ' even though this line stays the same.
        Me.KryptonNavigator3.SelectedIndex = 0
        ' 723x407 is also the design size of KryptonPage32 and the overview page. Because Dock is
        ' Fill, the navigator's real size comes from its parent at run time.
        Me.KryptonNavigator3.Size = New System.Drawing.Size(723, 407)
        ' StateCommon holds the base values that the disabled, normal, pressed, selected and
        ' tracking states fall back on. Leaving the StateCommon colours Empty passes that choice
        ' on to the palette as well.
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonNavigator3.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Tab index 2 places the navigator after any sibling controls with lower indices in
        ' keyboard order within its parent.
        Me.KryptonNavigator3.TabIndex = 2
        Me.KryptonNavigator3.Text = "KryptonNavigator3"
        '
        'KryptonPage36
        '
        Me.KryptonPage36.Controls.Add(Me.KryptonSplitContainer14)
        ' The 50x50 minimum keeps the page from being shrunk below that size. The same minimum is
        ' given to every page in this method.
        Me.KryptonPage36.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage36.Name = "KryptonPage36"
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The page is 721x380, which is 2 pixels narrower and 27 pixels lower than the navigator's
        ' 723x407 design size. KryptonSplitContainer14, which fills the page, has exactly this
        ' size.
        Me.KryptonPage36.Size = New System.Drawing.Size(721, 380)
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage36.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Text is the caption shown on the page's tab. ToolTipTitle gives the heading used if the
        ' page shows a tooltip, and every page in this method uses the same generic title.
        Me.KryptonPage36.Text = "Stock Splits"
        Me.KryptonPage36.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage36.UniqueName = "32A1B935AEA6424332A1B935AEA64243"
        '
        'KryptonSplitContainer14
        '
        Me.KryptonSplitContainer14.Cursor = System.Windows.Forms.Cursors.Default
        ' The split container fills the page, so any resize of the page passes straight to the two
        ' panels.
        Me.KryptonSplitContainer14.Dock = System.Windows.Forms.DockStyle.Fill
        ' Fixing Panel1 means the top button strip keeps its height when the page grows or
        ' shrinks. All of the extra space goes to Panel2 and the grid.
        Me.KryptonSplitContainer14.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        ' With the splitter fixed, the user cannot drag it. Together with FixedPanel, this keeps
        ' the strip at exactly the SplitterDistance of 39 pixels.
        Me.KryptonSplitContainer14.IsSplitterFixed = True
        Me.KryptonSplitContainer14.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer14.Name = "KryptonSplitContainer14"
        ' Horizontal orientation stacks Panel1 above Panel2. SplitterDistance is then measured as
        ' Panel1's height rather than its width.
        Me.KryptonSplitContainer14.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer14.Panel1
        '
        Me.KryptonSplitContainer14.Panel1.Controls.Add(Me.KryptonLabel47)
        Me.KryptonSplitContainer14.Panel1.Controls.Add(Me.KryptonButton19)
        Me.KryptonSplitContainer14.Panel1.Controls.Add(Me.KryptonButton18)
        ' ButtonAlternate gives the top strip a button-like background, which marks it off from
        ' the grid below.
        Me.KryptonSplitContainer14.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonAlternate
        '
        'KryptonSplitContainer14.Panel2
        '
        Me.KryptonSplitContainer14.Panel2.Controls.Add(Me.splitgrid)
        Me.KryptonSplitContainer14.Size = New System.Drawing.Size(721, 380)
        ' A height of 39 holds the buttons, which start at y=3 and are 33 high, ending at y=36
        ' with 3 pixels to spare. The hidden label spans y=4 to y=33. Lowering this value below 36
        ' would clip the buttons, because the splitter cannot be dragged to make room.
        Me.KryptonSplitContainer14.SplitterDistance = 39
        Me.KryptonSplitContainer14.TabIndex = 1
        '
        'KryptonLabel47
        '
        Me.KryptonLabel47.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        ' The label spans x=461 to x=554. It sits clear of both buttons, which end at x=106 and
        ' x=299. It starts hidden, so it takes no part in layout or tab order until code makes it
        ' visible.
        Me.KryptonLabel47.Location = New System.Drawing.Point(461, 4)
        Me.KryptonLabel47.Name = "KryptonLabel47"
        Me.KryptonLabel47.Size = New System.Drawing.Size(93, 29)
        Me.KryptonLabel47.TabIndex = 2
        ' Text and Values.Text carry the same caption. The same pairing appears on every label and
        ' button in this method, and a caption change must be made in both places to keep them
        ' equal.
        Me.KryptonLabel47.Text = "Split Info"
        Me.KryptonLabel47.Values.ExtraText = ""
        Me.KryptonLabel47.Values.Image = Nothing
        Me.KryptonLabel47.Values.Text = "Split Info"
        Me.KryptonLabel47.Visible = False
        '
        'KryptonButton19
        '
        Me.KryptonButton19.Location = New System.Drawing.Point(138, 3)
        Me.KryptonButton19.Name = "KryptonButton19"
        Me.KryptonButton19.Size = New System.Drawing.Size(161, 33)
        ' Tab index 1 puts this button after the download button (index 0). Keyboard focus
        ' therefore reaches the download button first, and the hidden label is skipped.
        Me.KryptonButton19.TabIndex = 1
        Me.KryptonButton19.Text = "Apply Splits to trades"
        Me.KryptonButton19.Values.ExtraText = ""
        Me.KryptonButton19.Values.Image = Nothing
        Me.KryptonButton19.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton19.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton19.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton19.Values.Text = "Apply Splits to trades"
        '
        'KryptonButton18
        '
        Me.KryptonButton18.Location = New System.Drawing.Point(12, 3)
        Me.KryptonButton18.Name = "KryptonButton18"
        Me.KryptonButton18.Size = New System.Drawing.Size(94, 33)
        Me.KryptonButton18.TabIndex = 0
        Me.KryptonButton18.Text = "Download Splits"
        Me.KryptonButton18.Values.ExtraText = ""
        Me.KryptonButton18.Values.Image = Nothing
        Me.KryptonButton18.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton18.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton18.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton18.Values.Text = "Download Splits"
        '
        'splitgrid
        '
        Me.splitgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col1, Me.col2, Me.Col3, Me.col4})
        ' Right-clicking in the grid opens ContextMenuStrip1. The menu's own handlers decide which
        ' rows it acts on.
        Me.splitgrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.splitgrid.Dock = System.Windows.Forms.DockStyle.Fill
        ' The grid styles choose Krypton's mixed look, a OneNote-tab background and the sheet
        ' style for columns, rows and cells.
        Me.splitgrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.splitgrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TabOneNote
        Me.splitgrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.splitgrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.splitgrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.splitgrid.Location = New System.Drawing.Point(0, 0)
        ' Margin only affects containers that arrange children by their margins. Docking in Panel2
        ' goes by Dock, so this setting has no effect on the grid's position here.
        Me.splitgrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.splitgrid.Name = "splitgrid"
        ' With full-row selection, clicking any cell selects its whole row. This makes
        ' SelectedRows the collection to read, not SelectedCells.
        Me.splitgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        ' Fill docking sizes the grid to Panel2 at run time, whatever this 721x336 design size
        ' says.
        Me.splitgrid.Size = New System.Drawing.Size(721, 336)
        Me.splitgrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TabOneNote
        Me.splitgrid.TabIndex = 1
        '
        'col1
        '
        Me.col1.HeaderText = "Symbol"
        Me.col1.Name = "col1"
        '
        'col2
        '
        Me.col2.HeaderText = "Split Ratio"
        Me.col2.Name = "col2"
        '
        'Col3
        '
        Me.Col3.HeaderText = "Date of Split"
        Me.Col3.Name = "Col3"
        '
        'col4
        '
        Me.col4.HeaderText = "ratio"
        ' The header "ratio" is lower case and is a different column from col2, which is headed
        ' "Split Ratio". They are told apart by their index (1 and 3) or by their name.
        Me.col4.Name = "col4"
        '
        'KryptonPage37
        '
        Me.KryptonPage37.Controls.Add(Me.KryptonSplitContainer15)
        ' The name-change page uses the same 50x50 minimum as the splits page.
        Me.KryptonPage37.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage37.Name = "KryptonPage37"
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' This page is 743x403, while KryptonPage36 is 721x380. The split container inside it
        ' matches the 743x403 size.
        Me.KryptonPage37.Size = New System.Drawing.Size(743, 403)
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage37.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption reads "Names Change".
        Me.KryptonPage37.Text = "Names Change"
        Me.KryptonPage37.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage37.UniqueName = "87120950C0D7492987120950C0D74929"
        '
        'KryptonSplitContainer15
        '
        Me.KryptonSplitContainer15.Cursor = System.Windows.Forms.Cursors.Default
        ' The container fills the page, just as on the splits page.
        Me.KryptonSplitContainer15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer15.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer15.Name = "KryptonSplitContainer15"
        ' Panel1 sits above Panel2. Unlike on the splits page, neither FixedPanel nor
        ' IsSplitterFixed is set, so the user can drag the splitter. With no panel fixed, resizing
        ' the page changes both panels in proportion.
        Me.KryptonSplitContainer15.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer15.Panel1
        '
        Me.KryptonSplitContainer15.Panel1.Controls.Add(Me.KryptonButton26)
        ' The ControlGroupBox background differs from the ButtonAlternate strip used on the splits
        ' page.
        Me.KryptonSplitContainer15.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlGroupBox
        '
        'KryptonSplitContainer15.Panel2
        '
        Me.KryptonSplitContainer15.Panel2.Controls.Add(Me.namechangeDataGrid)
        Me.KryptonSplitContainer15.Size = New System.Drawing.Size(743, 403)
        ' A height of 44 fits the button, which starts at y=4 and is 33 high, ending at y=37 with
        ' 7 pixels to spare. Because the splitter can be dragged, that fit only holds until the
        ' user moves it.
        Me.KryptonSplitContainer15.SplitterDistance = 44
        Me.KryptonSplitContainer15.TabIndex = 1
        '
        'KryptonButton26
        '
        Me.KryptonButton26.Location = New System.Drawing.Point(34, 4)
        Me.KryptonButton26.Name = "KryptonButton26"
        Me.KryptonButton26.Size = New System.Drawing.Size(154, 33)
        Me.KryptonButton26.TabIndex = 1
        Me.KryptonButton26.Text = "Apply Name Changes"
        Me.KryptonButton26.Values.ExtraText = ""
        Me.KryptonButton26.Values.Image = Nothing
        Me.KryptonButton26.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton26.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton26.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton26.Values.Text = "Apply Name Changes"
        '
        'namechangeDataGrid
        '
        Me.namechangeDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' Cell indices follow this array: 0 is Event Date, 1 is Old Name and 2 is New Name.
        Me.namechangeDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column6, Me.Column7})
        Me.namechangeDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.namechangeDataGrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.namechangeDataGrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonInputControl
        Me.namechangeDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.namechangeDataGrid.Name = "namechangeDataGrid"
        ' Office2010Blue fixes this grid's palette. Changing the form's global palette does not
        ' restyle this grid, unlike splitgrid, which sets no PaletteMode.
        Me.namechangeDataGrid.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        ' 743x354 is the design size; Fill docking replaces it with Panel2's size at run time.
        Me.namechangeDataGrid.Size = New System.Drawing.Size(743, 354)
        Me.namechangeDataGrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonInputControl
        Me.namechangeDataGrid.TabIndex = 0
        '
        'Column5
        '
        Me.Column5.HeaderText = "Event Date"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Old Name"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "New Name"
        Me.Column7.Name = "Column7"
        '
        'KryptonPage34
        '
        Me.KryptonPage34.Controls.Add(Me.KryptonDataGridView1)
        ' The dividends page gets the same 50x50 minimum as the other pages.
        Me.KryptonPage34.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage34.Name = "KryptonPage34"
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.Size = New System.Drawing.Size(743, 403)
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage34.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption reads "Stock dividends".
        Me.KryptonPage34.Text = "Stock dividends"
        Me.KryptonPage34.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage34.UniqueName = "48685D46BB30478248685D46BB304782"
        ' Hiding the page leaves it in KryptonNavigator3's Pages collection at index 2 but keeps
        ' its tab from showing. Only the splits and name-change tabs are visible until code sets
        ' this to True.
        Me.KryptonPage34.Visible = False
        '
        'KryptonDataGridView1
        '
        Me.KryptonDataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.KryptonDataGridView1.Location = New System.Drawing.Point(13, 47)
        Me.KryptonDataGridView1.Name = "KryptonDataGridView1"
        Me.KryptonDataGridView1.Size = New System.Drawing.Size(240, 150)
        ' ButtonFormClose sets the grid's background style. It is the only grid in this method
        ' that uses that style.
        Me.KryptonDataGridView1.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonFormClose
        Me.KryptonDataGridView1.TabIndex = 0
        '
        'KryptonPage32
        '
        Me.KryptonPage32.Controls.Add(Me.KryptonHeaderGroup2)
        ' KryptonPage32 is configured in full here, but none of the AddRange calls in this method
        ' adds it to a navigator.
        Me.KryptonPage32.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage32.Name = "KryptonPage32"
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' 723x407 is the same as the navigator's design size and the overview page's size.
        Me.KryptonPage32.Size = New System.Drawing.Size(723, 407)
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage32.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption reads "Register".
        Me.KryptonPage32.Text = "Register"
        Me.KryptonPage32.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage32.UniqueName = "E2F776C943D049A5E2F776C943D049A5"
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonGroup4)
        ' Controls added earlier sit higher in z-order, so KryptonGroup4 is drawn in front of
        ' KryptonGroup5. This matters only if both are visible at once, since they overlap between
        ' y=42 and y=218.
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonGroup5)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton21)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonButton20)
        ' The header group's design size matches its page, 723x407.
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(723, 407)
        Me.KryptonHeaderGroup2.TabIndex = 5
        Me.KryptonHeaderGroup2.Text = "Simply Track Registration "
        Me.KryptonHeaderGroup2.ValuesPrimary.Description = ""
        ' Text and ValuesPrimary.Heading carry the same heading. The primary image comes from the
        ' resource manager created at the start of the method.
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Simply Track Registration "
        ' GetObject returns Object, and CType turns it into an Image. The resource name is formed
        ' from the control name and the property path, so renaming KryptonHeaderGroup2 requires
        ' renaming the resource key as well.
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup2.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup2.ValuesSecondary.Description = ""
        ' The secondary header shows the single word "Description".
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup2.ValuesSecondary.Image = Nothing
        '
        'KryptonGroup4
        '
        Me.KryptonGroup4.Location = New System.Drawing.Point(57, 42)
        Me.KryptonGroup4.Name = "KryptonGroup4"
        '
        'KryptonGroup4.Panel
        '
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonTextBox24)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel51)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonTextBox23)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel50)
        ' The group has the same 650x192 size as KryptonGroup5, so the two can take each other's
        ' place when their Visible flags are swapped.
        Me.KryptonGroup4.Size = New System.Drawing.Size(650, 192)
        Me.KryptonGroup4.TabIndex = 6
        '
        'KryptonTextBox24
        '
        Me.KryptonTextBox24.Location = New System.Drawing.Point(259, 84)
        Me.KryptonTextBox24.Name = "KryptonTextBox24"
        Me.KryptonTextBox24.Size = New System.Drawing.Size(236, 20)
        Me.KryptonTextBox24.TabIndex = 1
        ' The starting Text is real content, not a cue banner. Code reading Text gets "License
        ' Key" unless the user replaces it.
        Me.KryptonTextBox24.Text = "License Key"
        '
        'KryptonLabel51
        '
        Me.KryptonLabel51.Location = New System.Drawing.Point(51, 40)
        Me.KryptonLabel51.Name = "KryptonLabel51"
        Me.KryptonLabel51.Size = New System.Drawing.Size(100, 20)
        Me.KryptonLabel51.TabIndex = 2
        Me.KryptonLabel51.Text = "Enter your name "
        Me.KryptonLabel51.Values.ExtraText = ""
        Me.KryptonLabel51.Values.Image = Nothing
        Me.KryptonLabel51.Values.Text = "Enter your name "
        '
        'KryptonTextBox23
        '
        Me.KryptonTextBox23.Location = New System.Drawing.Point(259, 36)
        Me.KryptonTextBox23.Name = "KryptonTextBox23"
        Me.KryptonTextBox23.Size = New System.Drawing.Size(137, 20)
        ' Tab index 0 makes the name box the first field to take focus in this group, before the
        ' key box (index 1).
        Me.KryptonTextBox23.TabIndex = 0
        ' As with the key box, "You Name" is the box's actual Text, so it is read back verbatim if
        ' left unchanged.
        Me.KryptonTextBox23.Text = "You Name"
        '
        'KryptonLabel50
        '
        Me.KryptonLabel50.Location = New System.Drawing.Point(51, 88)
        Me.KryptonLabel50.Name = "KryptonLabel50"
        Me.KryptonLabel50.Size = New System.Drawing.Size(133, 20)
        Me.KryptonLabel50.TabIndex = 3
        Me.KryptonLabel50.Text = "Enter your License Key "
        Me.KryptonLabel50.Values.ExtraText = ""
        Me.KryptonLabel50.Values.Image = Nothing
        Me.KryptonLabel50.Values.Text = "Enter your License Key "
        '
        'KryptonGroup5
        '
        Me.KryptonGroup5.Location = New System.Drawing.Point(57, 26)
        Me.KryptonGroup5.Name = "KryptonGroup5"
        '
        'KryptonGroup5.Panel
        '
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonButton22)
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonLabel53)
        Me.KryptonGroup5.Size = New System.Drawing.Size(650, 192)
        Me.KryptonGroup5.TabIndex = 7
        ' The group starts hidden, so the input group is what shows first on this page.
        Me.KryptonGroup5.Visible = False
        '
        'KryptonButton22
        '
        Me.KryptonButton22.Location = New System.Drawing.Point(259, 144)
        Me.KryptonButton22.Name = "KryptonButton22"
        Me.KryptonButton22.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton22.TabIndex = 4
        Me.KryptonButton22.Text = "Proceed ->"
        Me.KryptonButton22.Values.ExtraText = ""
        Me.KryptonButton22.Values.Image = Nothing
        Me.KryptonButton22.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton22.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton22.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton22.Values.Text = "Proceed ->"
        '
        'KryptonLabel53
        '
        Me.KryptonLabel53.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel53.Location = New System.Drawing.Point(28, 43)
        Me.KryptonLabel53.Name = "KryptonLabel53"
        Me.KryptonLabel53.Size = New System.Drawing.Size(614, 77)
        ' In a Krypton label, ShortText styles Values.Text and LongText styles Values.ExtraText.
        ' Since ExtraText is empty, the green colour governs the visible message and the red
        ' setting has nothing to colour.
        Me.KryptonLabel53.StateCommon.LongText.Color1 = System.Drawing.Color.Red
        Me.KryptonLabel53.StateCommon.ShortText.Color1 = System.Drawing.Color.Green
        Me.KryptonLabel53.TabIndex = 3
        ' ChrW(13) and ChrW(10) form a carriage-return line-feed pair, so the message spans
        ' several lines. The string is split across a continuation line as "f" & "or", which joins
        ' back into one word. The message also ends with a line break, which leaves an empty last
        ' line.
        Me.KryptonLabel53.Text = "Thank you for registering Simply Track 3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can contact support@vendor.example <mailto:support@vendor.example> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f" & _
            "or any  further questions  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.KryptonLabel53.Values.ExtraText = ""
        Me.KryptonLabel53.Values.Image = Nothing
        ' Values.Text repeats the whole string from Text, so any change to the message must be
        ' made in both assignments.
        Me.KryptonLabel53.Values.Text = "Thank you for registering Simply Track 3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can contact support@vendor.example <mailto:support@vendor.example> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f" & _
            "or any  further questions  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'KryptonButton21
        '
        Me.KryptonButton21.Location = New System.Drawing.Point(274, 261)
        Me.KryptonButton21.Name = "KryptonButton21"
        Me.KryptonButton21.Size = New System.Drawing.Size(90, 25)
        ' Tab index 5 is one higher than the Next button's 4, so keyboard focus reaches Next
        ' before Previous.
        Me.KryptonButton21.TabIndex = 5
        Me.KryptonButton21.Text = "Previous <-"
        Me.KryptonButton21.Values.ExtraText = ""
        Me.KryptonButton21.Values.Image = Nothing
        Me.KryptonButton21.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton21.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton21.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton21.Values.Text = "Previous <-"
        '
        'KryptonButton20
        '
        Me.KryptonButton20.Location = New System.Drawing.Point(421, 261)
        Me.KryptonButton20.Name = "KryptonButton20"
        Me.KryptonButton20.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton20.TabIndex = 4
        ' Together with Previous, this button sits directly in the header group's panel rather
        ' than in either group, so it stays visible whichever group is shown.
        Me.KryptonButton20.Text = "Next ->"
        Me.KryptonButton20.Values.ExtraText = ""
        Me.KryptonButton20.Values.Image = Nothing
        Me.KryptonButton20.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton20.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton20.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton20.Values.Text = "Next ->"
        '
        'overview
        '
        Me.overview.Controls.Add(Me.OverviewRichTextBox)
        ' The overview page holds OverviewRichTextBox and gets the same 50x50 minimum as the other
        ' pages.
        Me.overview.MinimumSize = New System.Drawing.Size(50, 50)
        Me.overview.Name = "overview"
        Me.overview.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.overview.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.overview.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' 723x407 matches the Register page and the navigator's design size.
        Me.overview.Size = New System.Drawing.Size(723, 407)
        Me.overview.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.overview.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.overview.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.overview.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.overview.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.overview.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        ' The method ends on these overview-page state colours. Like every other Color.Empty
        ' setting here, they leave the palette in charge.
        Me.overview.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
    End Sub

#End Region

End Class
