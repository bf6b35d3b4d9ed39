Imports System.IO
Imports System.Math
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.Drawing.Printing
Imports System.Transactions

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Lays out the watch list, options, preference, debug and corporate-event pages, plus the
    ''' one-row totals grid. Every statement assigns through a field of Me, so each of those fields
    ''' must already hold a control instance before this runs, or the first assignment to it throws
    ''' NullReferenceException. DebuggerStepThrough makes the debugger step over this whole method,
    ''' so breakpoints and stepping skip these property assignments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePreferencesPage()
       
        '
        'allGridView_tot
        '
        Me.allGridView_tot.AllowUserToResizeRows = False
        ' Header height is set to AutoSize even though the next line hides the headers, so the
        ' setting has no visible effect while headers stay hidden. If they are turned back on,
        ' they size to their text.
        Me.allGridView_tot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.allGridView_tot.ColumnHeadersVisible = False
        ' With Dock set to Fill, the parent's client area decides the grid's real bounds at run
        ' time. The Location and Size set below are only starting values that the layout engine
        ' replaces.
        Me.allGridView_tot.Dock = System.Windows.Forms.DockStyle.Fill
        ' Mixed style plus GridBackgroundCustom1 draws the grid from the palette's custom
        ' background slot. The same slot is set again on StateCommon.BackStyle further down, so
        ' both must change together to restyle the strip.
        Me.allGridView_tot.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.allGridView_tot.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.allGridView_tot.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView_tot.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView_tot.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.allGridView_tot.Location = New System.Drawing.Point(0, 0)
        Me.allGridView_tot.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        ' One row at a time can be selected. Together with hidden row headers this leaves only
        ' cell clicks for selection.
        Me.allGridView_tot.MultiSelect = False
        Me.allGridView_tot.Name = "allGridView_tot"
        Me.allGridView_tot.RowHeadersVisible = False
        Me.allGridView_tot.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        ' No scroll bars on a 25-pixel-high grid with hidden headers means rows past the first
        ' visible line cannot be scrolled into view. The strip is sized for a single totals line.
        Me.allGridView_tot.ScrollBars = System.Windows.Forms.ScrollBars.None
        ' 723 is the same width used by the options, preference and debug pages below, so the
        ' strip lines up with them until docking resizes it.
        Me.allGridView_tot.Size = New System.Drawing.Size(723, 25)
        Me.allGridView_tot.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundCustom1
        Me.allGridView_tot.TabIndex = 0
        '
        'KryptonPage11
        '
        Me.KryptonPage11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        ' This page's minimum height is 51 where the other pages here use 50. The navigator cannot
        ' shrink the page below 50 by 51 pixels.
        Me.KryptonPage11.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage11.Name = "KryptonPage11"
        ' Color.Empty leaves each ribbon-tab draw colour unset, so the page falls back to its
        ' palette. The same six Empty values are repeated for the focus override and for every
        ' state block that follows.
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage11.Size = New System.Drawing.Size(742, 281)
        ' StateCommon is the base that the Disabled, Normal, Pressed, Selected and Tracking blocks
        ' inherit from. Leaving it Empty as well means no level overrides the palette.
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Normal-state values. A non-Empty colour put here would apply only while the tab is
        ' neither pressed, tracked nor selected.
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Selected-state values, used while this page is the active tab. They are Empty like the
        ' rest, so selection looks as the palette defines.
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage11.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Text is the caption shown on the tab. This page gets no child controls in this method,
        ' so it appears empty unless controls are added to it elsewhere.
        Me.KryptonPage11.Text = "Watch List"
        Me.KryptonPage11.ToolTipTitle = "Page ToolTip"
        ' UniqueName is how the navigator tells pages apart, independent of Text. Each page here
        ' has a different value, and a copied page needs a new one.
        Me.KryptonPage11.UniqueName = "0E47A86D121047A90E47A86D121047A9"
        '
        'KryptonPage30
        '
        Me.KryptonPage30.Controls.Add(Me.KryptonSplitContainer13)
        ' This page's only child is the split container set up below. Its size, 723 by 410, is the
        ' container's starting size before docking takes over.
        Me.KryptonPage30.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage30.Name = "KryptonPage30"
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.Size = New System.Drawing.Size(723, 410)
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage30.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption "Options" heads the page that holds the expiry grid and its two action
        ' buttons.
        Me.KryptonPage30.Text = "Options"
        Me.KryptonPage30.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage30.UniqueName = "4580D4CC6C6A464F4580D4CC6C6A464F"
        '
        'KryptonSplitContainer13
        '
        Me.KryptonSplitContainer13.Cursor = System.Windows.Forms.Cursors.Default
        ' The split container fills the options page, so its height tracks the page and the
        ' splitter arithmetic below starts from 410.
        Me.KryptonSplitContainer13.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Panel2 fixed, a resize of the page changes only Panel1's height. The button strip
        ' keeps its size and the grid absorbs the difference.
        Me.KryptonSplitContainer13.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        ' The user cannot drag the splitter, so the button strip cannot be squeezed below its
        ' 28-pixel buttons.
        Me.KryptonSplitContainer13.IsSplitterFixed = True
        Me.KryptonSplitContainer13.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer13.Name = "KryptonSplitContainer13"
        ' Horizontal orientation stacks Panel1 above Panel2, and SplitterDistance counts down from
        ' the top edge.
        Me.KryptonSplitContainer13.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer13.Panel1
        '
        Me.KryptonSplitContainer13.Panel1.Controls.Add(Me.optexpiregrid)
        '
        'KryptonSplitContainer13.Panel2
        '
        Me.KryptonSplitContainer13.Panel2.Controls.Add(Me.KryptonButton17)
        ' Both buttons sit in the bottom panel, the grid alone in the top one. Moving either
        ' button to Panel1 would put it under the docked grid.
        Me.KryptonSplitContainer13.Panel2.Controls.Add(Me.KryptonButton16)
        ' TabCustom1 gives the button strip a different background from the grid above, so the two
        ' areas read as separate.
        Me.KryptonSplitContainer13.Panel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TabCustom1
        Me.KryptonSplitContainer13.Size = New System.Drawing.Size(723, 410)
        ' Worked split: out of 410 pixels, 374 go to the grid panel and the rest, less the
        ' splitter bar, to the button strip. That leaves about 30 pixels, enough for the 28-pixel
        ' buttons placed at a top of 2 or 3.
        Me.KryptonSplitContainer13.SplitterDistance = 374
        Me.KryptonSplitContainer13.TabIndex = 0
        '
        'optexpiregrid
        '
        Me.optexpiregrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.optexpiregrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' Dock Fill makes the grid take all of Panel1. Its Size of 723 by 374 equals Panel1's size
        ' at the 374 splitter distance.
        Me.optexpiregrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optexpiregrid.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.optexpiregrid.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.optexpiregrid.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optexpiregrid.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optexpiregrid.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.optexpiregrid.Location = New System.Drawing.Point(0, 0)
        Me.optexpiregrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optexpiregrid.Name = "optexpiregrid"
        ' Row headers are hidden, so rows are selected by clicking cells.
        Me.optexpiregrid.RowHeadersVisible = False
        Me.optexpiregrid.Size = New System.Drawing.Size(723, 374)
        Me.optexpiregrid.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.optexpiregrid.TabIndex = 1
        '
        'KryptonButton17
        '
        Me.KryptonButton17.Location = New System.Drawing.Point(434, 2)
        Me.KryptonButton17.Name = "KryptonButton17"
        Me.KryptonButton17.Size = New System.Drawing.Size(124, 28)
        Me.KryptonButton17.TabIndex = 1
        ' The button shows Values.Text. Text carries the same string, so both must be edited
        ' together to keep the caption and the control's Text in agreement.
        Me.KryptonButton17.Text = "Ignore and Next"
        Me.KryptonButton17.Values.ExtraText = ""
        ' No images are set for any of the button's states, so it shows its caption only.
        Me.KryptonButton17.Values.Image = Nothing
        Me.KryptonButton17.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton17.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton17.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton17.Values.Text = "Ignore and Next"
        '
        'KryptonButton16
        '
        Me.KryptonButton16.Location = New System.Drawing.Point(564, 3)
        Me.KryptonButton16.Name = "KryptonButton16"
        Me.KryptonButton16.Size = New System.Drawing.Size(124, 28)
        ' TabIndex 0 puts "Expire and Accept" first in tab order within the strip, ahead of
        ' "Ignore and Next" at 1, even though it sits further right.
        Me.KryptonButton16.TabIndex = 0
        Me.KryptonButton16.Text = "Expire and Accept"
        Me.KryptonButton16.Values.ExtraText = ""
        Me.KryptonButton16.Values.Image = Nothing
        Me.KryptonButton16.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton16.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton16.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton16.Values.Text = "Expire and Accept"
        '
        'KryptonPage31
        '
        Me.KryptonPage31.Controls.Add(Me.detectper)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel99)
        Me.KryptonPage31.Controls.Add(Me.KryptonCheckBox6)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel98)
        Me.KryptonPage31.Controls.Add(Me.KryptonCheckBox5)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel97)
        Me.KryptonPage31.Controls.Add(Me.KryptonCheckBox4)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel94)
        Me.KryptonPage31.Controls.Add(Me.Precisiontxt)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel89)
        Me.KryptonPage31.Controls.Add(Me.shortCheckBox)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel82)
        Me.KryptonPage31.Controls.Add(Me.KryptonButton23)
        Me.KryptonPage31.Controls.Add(Me.pwdCheckBox)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel52)
        Me.KryptonPage31.Controls.Add(Me.KryptonComboBox5)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel46)
        Me.KryptonPage31.Controls.Add(Me.KryptonComboBox3)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel45)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel44)
        Me.KryptonPage31.Controls.Add(Me.StyleComboBox)
        Me.KryptonPage31.Controls.Add(Me.KryptonLabel43)
        Me.KryptonPage31.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage31.Name = "KryptonPage31"
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The preference page lists its inputs in rows at heights 62, 105, 157, 189, 231, 267 and
        ' 307, with the save button at 368.
        Me.KryptonPage31.Size = New System.Drawing.Size(723, 410)
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage31.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption "Preference" heads the settings page built from the controls added
        ' above.
        Me.KryptonPage31.Text = "Preference"
        Me.KryptonPage31.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage31.UniqueName = "DE80C6CCC8D347E8DE80C6CCC8D347E8"
        '
        'detectper
        '
        Me.detectper.Location = New System.Drawing.Point(649, 218)
        Me.detectper.Name = "detectper"
        Me.detectper.Size = New System.Drawing.Size(63, 20)
        Me.detectper.TabIndex = 22
        ' The box starts with the text "20". It holds a string, so any use as a percentage needs a
        ' numeric conversion, and non-digit input would fail that conversion.
        Me.detectper.Text = "20"
        '
        'KryptonLabel99
        '
        Me.KryptonLabel99.Location = New System.Drawing.Point(394, 221)
        Me.KryptonLabel99.Name = "KryptonLabel99"
        Me.KryptonLabel99.Size = New System.Drawing.Size(247, 20)
        Me.KryptonLabel99.TabIndex = 21
        Me.KryptonLabel99.Text = "Option detection percentage during import"
        Me.KryptonLabel99.Values.ExtraText = ""
        Me.KryptonLabel99.Values.Image = Nothing
        Me.KryptonLabel99.Values.Text = "Option detection percentage during import"
        '
        'KryptonCheckBox6
        '
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(683, 307)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(42, 20)
        Me.KryptonCheckBox6.TabIndex = 20
        Me.KryptonCheckBox6.Text = "Yes"
        Me.KryptonCheckBox6.Values.ExtraText = ""
        Me.KryptonCheckBox6.Values.Image = Nothing
        Me.KryptonCheckBox6.Values.Text = "Yes"
        '
        'KryptonLabel98
        '
        Me.KryptonLabel98.Location = New System.Drawing.Point(450, 307)
        Me.KryptonLabel98.Name = "KryptonLabel98"
        Me.KryptonLabel98.Size = New System.Drawing.Size(239, 20)
        Me.KryptonLabel98.TabIndex = 19
        Me.KryptonLabel98.Text = "Strict Match (Match short with cover only)"
        Me.KryptonLabel98.Values.ExtraText = ""
        Me.KryptonLabel98.Values.Image = Nothing
        Me.KryptonLabel98.Values.Text = "Strict Match (Match short with cover only)"
        '
        'KryptonCheckBox5
        '
        Me.KryptonCheckBox5.Checked = True
        Me.KryptonCheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        ' This box and the strict-match box share column 683, 37 pixels apart vertically, matching
        ' their labels at 270 and 307.
        Me.KryptonCheckBox5.Location = New System.Drawing.Point(683, 270)
        Me.KryptonCheckBox5.Name = "KryptonCheckBox5"
        Me.KryptonCheckBox5.Size = New System.Drawing.Size(42, 20)
        Me.KryptonCheckBox5.TabIndex = 18
        Me.KryptonCheckBox5.Text = "Yes"
        Me.KryptonCheckBox5.Values.ExtraText = ""
        Me.KryptonCheckBox5.Values.Image = Nothing
        Me.KryptonCheckBox5.Values.Text = "Yes"
        '
        'KryptonLabel97
        '
        Me.KryptonLabel97.Location = New System.Drawing.Point(394, 270)
        Me.KryptonLabel97.Name = "KryptonLabel97"
        Me.KryptonLabel97.Size = New System.Drawing.Size(299, 20)
        Me.KryptonLabel97.TabIndex = 17
        Me.KryptonLabel97.Text = "Same day trades are in ascending order in import file"
        Me.KryptonLabel97.Values.ExtraText = ""
        Me.KryptonLabel97.Values.Image = Nothing
        Me.KryptonLabel97.Values.Text = "Same day trades are in ascending order in import file"
        '
        'KryptonCheckBox4
        '
        Me.KryptonCheckBox4.Location = New System.Drawing.Point(292, 307)
        Me.KryptonCheckBox4.Name = "KryptonCheckBox4"
        Me.KryptonCheckBox4.Size = New System.Drawing.Size(42, 20)
        Me.KryptonCheckBox4.TabIndex = 16
        Me.KryptonCheckBox4.Text = "Yes"
        Me.KryptonCheckBox4.Values.ExtraText = ""
        Me.KryptonCheckBox4.Values.Image = Nothing
        Me.KryptonCheckBox4.Values.Text = "Yes"
        '
        'KryptonLabel94
        '
        Me.KryptonLabel94.Location = New System.Drawing.Point(40, 307)
        Me.KryptonLabel94.Name = "KryptonLabel94"
        Me.KryptonLabel94.Size = New System.Drawing.Size(217, 20)
        Me.KryptonLabel94.TabIndex = 15
        Me.KryptonLabel94.Text = "Use parenthesis for negative numbers"
        Me.KryptonLabel94.Values.ExtraText = ""
        Me.KryptonLabel94.Values.Image = Nothing
        Me.KryptonLabel94.Values.Text = "Use parenthesis for negative numbers"
        '
        'Precisiontxt
        '
        Me.Precisiontxt.Location = New System.Drawing.Point(292, 267)
        Me.Precisiontxt.Name = "Precisiontxt"
        Me.Precisiontxt.Size = New System.Drawing.Size(53, 20)
        Me.Precisiontxt.TabIndex = 14
        Me.Precisiontxt.Text = "2"
        '
        'KryptonLabel89
        '
        Me.KryptonLabel89.Location = New System.Drawing.Point(144, 267)
        Me.KryptonLabel89.Name = "KryptonLabel89"
        Me.KryptonLabel89.Size = New System.Drawing.Size(106, 20)
        Me.KryptonLabel89.TabIndex = 13
        Me.KryptonLabel89.Text = "Decimal Precision"
        Me.KryptonLabel89.Values.ExtraText = ""
        Me.KryptonLabel89.Values.Image = Nothing
        Me.KryptonLabel89.Values.Text = "Decimal Precision"
        '
        'shortCheckBox
        '
        Me.shortCheckBox.Checked = True
        Me.shortCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.shortCheckBox.Location = New System.Drawing.Point(293, 231)
        Me.shortCheckBox.Name = "shortCheckBox"
        Me.shortCheckBox.Size = New System.Drawing.Size(42, 20)
        Me.shortCheckBox.TabIndex = 12
        Me.shortCheckBox.Text = "Yes"
        Me.shortCheckBox.Values.ExtraText = ""
        Me.shortCheckBox.Values.Image = Nothing
        Me.shortCheckBox.Values.Text = "Yes"
        '
        'KryptonLabel82
        '
        Me.KryptonLabel82.Location = New System.Drawing.Point(36, 231)
        Me.KryptonLabel82.Name = "KryptonLabel82"
        Me.KryptonLabel82.Size = New System.Drawing.Size(224, 20)
        Me.KryptonLabel82.TabIndex = 11
        Me.KryptonLabel82.Text = "Show open shorts as negative amounts "
        Me.KryptonLabel82.Values.ExtraText = ""
        Me.KryptonLabel82.Values.Image = Nothing
        Me.KryptonLabel82.Values.Text = "Show open shorts as negative amounts "
        '
        'KryptonButton23
        '
        Me.KryptonButton23.Location = New System.Drawing.Point(293, 368)
        Me.KryptonButton23.Name = "KryptonButton23"
        Me.KryptonButton23.Size = New System.Drawing.Size(111, 27)
        Me.KryptonButton23.TabIndex = 10
        Me.KryptonButton23.Text = "Save and proceed "
        Me.KryptonButton23.Values.ExtraText = ""
        Me.KryptonButton23.Values.Image = Nothing
        Me.KryptonButton23.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton23.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton23.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton23.Values.Text = "Save and proceed "
        '
        'pwdCheckBox
        '
        Me.pwdCheckBox.Location = New System.Drawing.Point(293, 189)
        Me.pwdCheckBox.Name = "pwdCheckBox"
        Me.pwdCheckBox.Size = New System.Drawing.Size(42, 20)
        Me.pwdCheckBox.TabIndex = 9
        Me.pwdCheckBox.Text = "Yes"
        Me.pwdCheckBox.Values.ExtraText = ""
        Me.pwdCheckBox.Values.Image = Nothing
        Me.pwdCheckBox.Values.Text = "Yes"
        '
        'KryptonLabel52
        '
        Me.KryptonLabel52.Location = New System.Drawing.Point(89, 189)
        Me.KryptonLabel52.Name = "KryptonLabel52"
        Me.KryptonLabel52.Size = New System.Drawing.Size(166, 20)
        Me.KryptonLabel52.TabIndex = 7
        Me.KryptonLabel52.Text = "Disable password protection  "
        Me.KryptonLabel52.Values.ExtraText = ""
        Me.KryptonLabel52.Values.Image = Nothing
        Me.KryptonLabel52.Values.Text = "Disable password protection  "
        '
        'KryptonComboBox5
        '
        Me.KryptonComboBox5.DropDownWidth = 121
        Me.KryptonComboBox5.FormattingEnabled = False
        ' Seven entries: "Default" at index 0, then six screen names at indexes 1 to 6. Inserting
        ' an entry shifts the index of every entry after it.
        Me.KryptonComboBox5.Items.AddRange(New Object() {"Default", "Account Setup", "Import Trades", "Transactions", "Matched Trades", "Reports", "Tracking"})
        Me.KryptonComboBox5.Location = New System.Drawing.Point(292, 157)
        Me.KryptonComboBox5.Name = "KryptonComboBox5"
        Me.KryptonComboBox5.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox5.TabIndex = 6
        ' Text is set to the first entry's string, so the box starts out showing "Default".
        Me.KryptonComboBox5.Text = "Default"
        '
        'KryptonLabel46
        '
        Me.KryptonLabel46.Location = New System.Drawing.Point(151, 157)
        Me.KryptonLabel46.Name = "KryptonLabel46"
        Me.KryptonLabel46.Size = New System.Drawing.Size(99, 20)
        Me.KryptonLabel46.TabIndex = 5
        Me.KryptonLabel46.Text = "Startup Window"
        Me.KryptonLabel46.Values.ExtraText = ""
        Me.KryptonLabel46.Values.Image = Nothing
        Me.KryptonLabel46.Values.Text = "Startup Window"
        '
        'KryptonComboBox3
        '
        Me.KryptonComboBox3.DropDownWidth = 121
        Me.KryptonComboBox3.FormattingEnabled = False
        ' Two quote-link prefixes are offered. Both end in an open query parameter, so a symbol
        ' list is meant to be appended directly after the chosen entry.
        Me.KryptonComboBox3.Items.AddRange(New Object() {"http://finance.yahoo.com/d/quotes.csv?s=", "http://quote.yahoo.com/d/quotes.csv?s="})
        Me.KryptonComboBox3.Location = New System.Drawing.Point(292, 105)
        Me.KryptonComboBox3.Name = "KryptonComboBox3"
        ' This box is 233 wide against 121 for the others on the page, to fit the longer link
        ' strings.
        Me.KryptonComboBox3.Size = New System.Drawing.Size(233, 21)
        Me.KryptonComboBox3.TabIndex = 4
        Me.KryptonComboBox3.Text = "http://finance.yahoo.com/d/quotes.csv?s="
        '
        'KryptonLabel45
        '
        Me.KryptonLabel45.Location = New System.Drawing.Point(139, 105)
        Me.KryptonLabel45.Name = "KryptonLabel45"
        Me.KryptonLabel45.Size = New System.Drawing.Size(109, 20)
        Me.KryptonLabel45.TabIndex = 3
        Me.KryptonLabel45.Text = "Stock Quotes Link"
        Me.KryptonLabel45.Values.ExtraText = ""
        Me.KryptonLabel45.Values.Image = Nothing
        Me.KryptonLabel45.Values.Text = "Stock Quotes Link"
        '
        'KryptonLabel44
        '
        Me.KryptonLabel44.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel44.Location = New System.Drawing.Point(183, 16)
        Me.KryptonLabel44.Name = "KryptonLabel44"
        Me.KryptonLabel44.Size = New System.Drawing.Size(231, 29)
        Me.KryptonLabel44.TabIndex = 2
        Me.KryptonLabel44.Text = "Simply Track Preferences"
        Me.KryptonLabel44.Values.ExtraText = ""
        Me.KryptonLabel44.Values.Image = Nothing
        Me.KryptonLabel44.Values.Text = "Simply Track Preferences"
        '
        'StyleComboBox
        '
        Me.StyleComboBox.DropDownWidth = 121
        Me.StyleComboBox.FormattingEnabled = False
        ' Four style entries with "Default" at index 0, the same first entry as the startup-window
        ' list.
        Me.StyleComboBox.Items.AddRange(New Object() {"Default", "Windows Black", "Windows XP", "Professional"})
        ' Column alignment: the field labels end between 247 and 260 (for example 157 + 90 = 247
        ' here and 36 + 224 = 260 for the shorts label), and the inputs start at 292 or 293. That
        ' leaves a gutter of roughly 32 to 45 pixels.
        Me.StyleComboBox.Location = New System.Drawing.Point(292, 62)
        Me.StyleComboBox.Name = "StyleComboBox"
        Me.StyleComboBox.Size = New System.Drawing.Size(121, 21)
        Me.StyleComboBox.TabIndex = 1
        Me.StyleComboBox.Text = "Default"
        '
        'KryptonLabel43
        '
        Me.KryptonLabel43.Location = New System.Drawing.Point(157, 62)
        Me.KryptonLabel43.Name = "KryptonLabel43"
        Me.KryptonLabel43.Size = New System.Drawing.Size(90, 20)
        Me.KryptonLabel43.TabIndex = 0
        Me.KryptonLabel43.Text = "Window Styles"
        Me.KryptonLabel43.Values.ExtraText = ""
        Me.KryptonLabel43.Values.Image = Nothing
        Me.KryptonLabel43.Values.Text = "Window Styles"
        '
        'debugpage
        '
        Me.debugpage.Controls.Add(Me.debugtxt)
        ' The debug page holds a single rich text box, added here and docked to fill it below.
        Me.debugpage.MinimumSize = New System.Drawing.Size(50, 50)
        Me.debugpage.Name = "debugpage"
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.Size = New System.Drawing.Size(723, 410)
        Me.debugpage.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.debugpage.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.debugpage.Text = "Debug"
        Me.debugpage.ToolTipTitle = "Page ToolTip"
        Me.debugpage.UniqueName = "AC7ADB5A3CF74F92AC7ADB5A3CF74F92"
        '
        'debugtxt
        '
        Me.debugtxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.debugtxt.Location = New System.Drawing.Point(0, 0)
        Me.debugtxt.Name = "debugtxt"
        ' Both shows each scroll bar only when the content needs it. ForcedBoth would keep them on
        ' screen all the time.
        Me.debugtxt.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.debugtxt.Size = New System.Drawing.Size(723, 410)
        Me.debugtxt.TabIndex = 0
        ' The box starts with a one-line heading, so any text added later appears after it unless
        ' the box is cleared first.
        Me.debugtxt.Text = "Simply Track Debug"
        '
        'KryptonPage35
        '
        Me.KryptonPage35.Controls.Add(Me.KryptonNavigator3)
        ' This page hosts a second navigator, so it has its own set of pages and tabs inside this
        ' one.
        Me.KryptonPage35.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage35.Name = "KryptonPage35"
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.Size = New System.Drawing.Size(723, 407)
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage35.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The tab caption is kept exactly as written. Changing it alters only what the tab shows,
        ' since the page is identified by its UniqueName.
        Me.KryptonPage35.Text = "Copr Events"
        Me.KryptonPage35.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage35.UniqueName = "6A9B38318095436B6A9B38318095436B"
        '
        'KryptonNavigator3
        '
        Me.KryptonNavigator3.Button.CloseButton.ExtraText = ""
        ' No custom image is set for the inner navigator's close button.
        Me.KryptonNavigator3.Button.CloseButton.Image = Nothing
        Me.KryptonNavigator3.Button.CloseButton.Text = ""
        ' The close button carries its own UniqueName, separate from the page names above. It must
        ' stay distinct from them, since the navigator identifies buttons by these names.
        Me.KryptonNavigator3.Button.CloseButton.UniqueName = "9E5B382957EA4E899E5B382957EA4E89"
        ' The context button starts with the same blank settings as the close button: no extra
        ' text and no image.
        Me.KryptonNavigator3.Button.ContextButton.ExtraText = ""
        Me.KryptonNavigator3.Button.ContextButton.Image = Nothing


    End Sub

End Class
