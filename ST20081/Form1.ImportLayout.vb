Imports System.Data.OleDb
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Imports System.Math
Imports System.Transactions
Imports System.Data.SQLite
Imports AxOneWayXLib
Imports AxOneWaySerialXLib
Imports OneWayXLib
Imports Microsoft.Reporting.WinForms
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Lays out a portfolio-creation form, an "Account setup" page and an "Import" page whose
    ''' navigator nests a second navigator under a two-option strip. Each statement dereferences a
    ''' form field, so every control named here must already be constructed, or the first access
    ''' throws a NullReferenceException. Parents receive children through Controls.Add or
    ''' Pages.AddRange, and sizes chain downward: 732x406 for the Import page and its navigator,
    ''' 728x365 for Import Info, and 728x319 for the lower navigator and its first page. Only
    ''' properties are assigned and no events are wired. DebuggerStepThrough makes the debugger step
    ''' over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeImportWizard()
        ' Clearing Values.Image keeps the label text-only. The trailing space is part of the shown
        ' caption, so any code that compares this label's text must include it.
        Me.KryptonLabel57.Values.Image = Nothing
        Me.KryptonLabel57.Values.Text = "Create new portfolio "
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(284, 290)
        ' The 2,3,2,3 padding (left, top, right, bottom) recurs on every control here. It only
        ' changes spacing under a margin-aware layout, because these controls are placed by
        ' absolute Location.
        Me.KryptonButton5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton5.Name = "KryptonButton5"
        ' At x 284 with width 124 the button spans 284 to 408, so it starts 77 pixels left of the
        ' x 361 column used by the input boxes above it.
        Me.KryptonButton5.Size = New System.Drawing.Size(124, 25)
        ' Labels take tab indexes 0 to 3 and the inputs take 4 to 7, so index 8 puts this button
        ' last in the keyboard order of the creation form.
        Me.KryptonButton5.TabIndex = 8
        Me.KryptonButton5.Text = "Create portfolio"
        ' An empty ExtraText means the button draws only its main caption, with no secondary line.
        Me.KryptonButton5.Values.ExtraText = ""
        Me.KryptonButton5.Values.Image = Nothing
        ' The three checked image states are set to Nothing together with Values.Image, so no
        ' image is drawn in any checked state.
        Me.KryptonButton5.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton5.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton5.Values.ImageStates.ImageCheckedTracking = Nothing
        ' Text and Values.Text carry the same caption; when renaming the button, change both so
        ' they stay equal.
        Me.KryptonButton5.Values.Text = "Create portfolio"
        '
        'binfoComboBox
        '
        Me.binfoComboBox.DropDownWidth = 154
        ' With FormattingEnabled off, each item is shown by its plain string value with no format
        ' conversion. That is enough because every item added below is a string literal.
        Me.binfoComboBox.FormattingEnabled = False
        ' The list holds twelve named entries and then "none" as the thirteenth. Code reading the
        ' selection must treat "none" as an ordinary choice, because it is a real item and not an
        ' empty selection.
        Me.binfoComboBox.Items.AddRange(New Object() {"Ameritrade", "BOA Investments", "E-trade", "Fidelity Investments", "Harrisdirect", "OptionsXpress", "Penson", "Schwab", "Scottrade", "TD Waterhouse", "TradeStation", "Vanguard", "none"})
        ' Every input shares the x 361 column, and the labels share x 104. The combo sits at y
        ' 173, 10 pixels above its label at y 183.
        Me.binfoComboBox.Location = New System.Drawing.Point(361, 173)
        Me.binfoComboBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.binfoComboBox.Name = "binfoComboBox"
        ' RightToLeft.No fixes left-to-right text in the combo, whatever setting the parent has.
        Me.binfoComboBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        ' The 154-pixel width equals DropDownWidth, so the open list is exactly as wide as the
        ' closed box.
        Me.binfoComboBox.Size = New System.Drawing.Size(154, 21)
        ' Tab index 7 comes after the login box (6), even though the combo sits higher on screen
        ' (y 173 against 233). Tab therefore visits the login box before the broker choice.
        Me.binfoComboBox.TabIndex = 7
        ' The initial text "none" matches the last list item exactly, including its lowercase
        ' spelling.
        Me.binfoComboBox.Text = "none"
        '
        'KryptonTextBox9
        '
        Me.KryptonTextBox9.Location = New System.Drawing.Point(361, 233)
        ' The login box uses the same 154-pixel width as the combo above it, keeping the input
        ' column aligned.
        Me.KryptonTextBox9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox9.Name = "KryptonTextBox9"
        Me.KryptonTextBox9.Size = New System.Drawing.Size(154, 20)
        ' Index 6 follows the cash box (5) and precedes the combo (7).
        Me.KryptonTextBox9.TabIndex = 6
        ' The default "None" is capitalised, unlike the combo's "none". Any check that compares
        ' these defaults must use each control's own spelling.
        Me.KryptonTextBox9.Text = "None"
        '
        'KryptonTextBox4
        '
        Me.KryptonTextBox4.Location = New System.Drawing.Point(361, 121)
        ' The cash box sits at y 121, the same y as its label, so the two align exactly.
        Me.KryptonTextBox4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox4.Name = "KryptonTextBox4"
        Me.KryptonTextBox4.Size = New System.Drawing.Size(154, 20)
        ' Index 5 places the cash box second among the inputs, after the name box.
        Me.KryptonTextBox4.TabIndex = 5
        ' The default is the string "0", so an untouched form supplies zero as the starting cash
        ' once the text is read as a number.
        Me.KryptonTextBox4.Text = "0"
        '
        'KryptonTextBox3
        '
        Me.KryptonTextBox3.Location = New System.Drawing.Point(361, 79)
        ' The name box at y 79 sits 5 pixels below its label at y 74.
        Me.KryptonTextBox3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonTextBox3.Name = "KryptonTextBox3"
        Me.KryptonTextBox3.Size = New System.Drawing.Size(154, 20)
        ' Index 4 is the lowest among the inputs, so keyboard focus reaches the portfolio name
        ' first.
        Me.KryptonTextBox3.TabIndex = 4
        ' "Portfolio1" is pre-filled, so the form can be submitted without typing a name.
        Me.KryptonTextBox3.Text = "Portfolio1"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(104, 237)
        ' This label pairs with the login box. At y 237 it sits 4 pixels below that box at y 233.
        Me.KryptonLabel8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        ' At width 170 from x 104 the label ends at 274, well before the input column at 361.
        Me.KryptonLabel8.Size = New System.Drawing.Size(170, 20)
        ' The labels are numbered 0 to 3, ahead of every input on this form.
        Me.KryptonLabel8.TabIndex = 3
        Me.KryptonLabel8.Text = "Online Broker Account Login:"
        Me.KryptonLabel8.Values.ExtraText = ""
        Me.KryptonLabel8.Values.Image = Nothing
        ' Values.Text repeats Text; keep the two equal when the caption changes.
        Me.KryptonLabel8.Values.Text = "Online Broker Account Login:"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(104, 183)
        ' Paired with the broker combo. This label is 10 pixels lower than the combo, unlike the
        ' other label and input pairs, which differ by 0 to 5 pixels.
        Me.KryptonLabel7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        ' The 88-pixel width fits the short caption; the label ends at x 192.
        Me.KryptonLabel7.Size = New System.Drawing.Size(88, 20)
        Me.KryptonLabel7.TabIndex = 2
        Me.KryptonLabel7.Text = "Online Broker:"
        Me.KryptonLabel7.Values.ExtraText = ""
        Me.KryptonLabel7.Values.Image = Nothing
        ' Values.Text repeats the Text caption set above.
        Me.KryptonLabel7.Values.Text = "Online Broker:"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(104, 121)
        ' Shares y 121 with the cash box, so the label and input line up exactly.
        Me.KryptonLabel6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(72, 20)
        Me.KryptonLabel6.TabIndex = 1
        ' Text and Values.Text hold the same caption here, as on every label in this method.
        Me.KryptonLabel6.Text = "Initial Cash:"
        Me.KryptonLabel6.Values.ExtraText = ""
        Me.KryptonLabel6.Values.Image = Nothing
        Me.KryptonLabel6.Values.Text = "Initial Cash:"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(104, 74)
        ' Top label of the form at y 74, paired with the name box at y 79.
        Me.KryptonLabel5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(96, 20)
        ' Index 0 is the lowest on the form, but the inputs still start at 4.
        Me.KryptonLabel5.TabIndex = 0
        Me.KryptonLabel5.Text = "Portfolio Name:"
        Me.KryptonLabel5.Values.ExtraText = ""
        Me.KryptonLabel5.Values.Image = Nothing
        ' Values.Text mirrors Text.
        Me.KryptonLabel5.Values.Text = "Portfolio Name:"
        '
        'KryptonPage7
        '
        Me.KryptonPage7.Controls.Add(Me.KryptonButton8)
        ' Children are added before their own properties are set further down. The order of Add
        ' calls fixes their z-order on the page, not where they are drawn.
        Me.KryptonPage7.Controls.Add(Me.KryptonButton6)
        Me.KryptonPage7.Controls.Add(Me.KryptonLinkLabel4)
        Me.KryptonPage7.Controls.Add(Me.KryptonLinkLabel3)
        Me.KryptonPage7.Controls.Add(Me.KryptonLabel17)
        ' Pages get the same 2,3,2,3 padding as the controls, keeping spacing uniform.
        Me.KryptonPage7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        ' Every page in this method gets a 50x51 minimum size, so a page never shrinks below that
        ' when its navigator resizes.
        Me.KryptonPage7.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage7.Name = "KryptonPage7"
        ' Color.Empty is the unset colour value. This block and the six state blocks after it
        ' leave each ribbon-tab back colour and text colour unset, so the palette's values are
        ' used instead.
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The page is 742x352, a different size from the Import page (732x406).
        Me.KryptonPage7.Size = New System.Drawing.Size(742, 352)
        ' StateCommon holds the base values shared by the other states; empty colours here defer
        ' to the palette.
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateDisabled applies while the page is disabled.
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateNormal is the resting appearance.
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StatePressed applies while the tab is held down.
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateSelected applies to the tab of the currently selected page.
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateTracking applies while the mouse hovers over the tab.
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage7.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' "Account setup" is the caption shown on this page's tab.
        Me.KryptonPage7.Text = "Account setup"
        ' ToolTipTitle is the heading shown above the page's tooltip text.
        Me.KryptonPage7.ToolTipTitle = "Page ToolTip"
        ' UniqueName identifies the page within Krypton; a copied page needs its own value.
        Me.KryptonPage7.UniqueName = "1AE7F23BF1F542041AE7F23BF1F54204"
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Location = New System.Drawing.Point(396, 243)
        ' Placed at x 396 on the same row (y 243) as the "Create another portfolio" button, which
        ' spans 198 to 356, leaving a 40-pixel gap between them.
        Me.KryptonButton8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(90, 25)
        ' Index 4 is the highest on this page, so Done is reached after "Create another portfolio"
        ' (3).
        Me.KryptonButton8.TabIndex = 4
        Me.KryptonButton8.Text = "Done"
        Me.KryptonButton8.Values.ExtraText = ""
        Me.KryptonButton8.Values.Image = Nothing
        Me.KryptonButton8.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton8.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton8.Values.ImageStates.ImageCheckedTracking = Nothing
        ' Values.Text repeats the "Done" caption.
        Me.KryptonButton8.Values.Text = "Done"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(198, 243)
        ' Starts at x 198, the left edge shared with both link labels above it.
        Me.KryptonButton6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonButton6.Name = "KryptonButton6"
        ' Its 158-pixel width is wider than the Done button's 90, to fit the longer caption.
        Me.KryptonButton6.Size = New System.Drawing.Size(158, 25)
        ' Index 3 follows both links (1 and 2) and the message label (0).
        Me.KryptonButton6.TabIndex = 3
        Me.KryptonButton6.Text = "Create another portfolio"
        Me.KryptonButton6.Values.ExtraText = ""
        Me.KryptonButton6.Values.Image = Nothing
        Me.KryptonButton6.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton6.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton6.Values.ImageStates.ImageCheckedTracking = Nothing
        ' Values.Text matches the Text caption set above.
        Me.KryptonButton6.Values.Text = "Create another portfolio"
        '
        'KryptonLinkLabel4
        '
        Me.KryptonLinkLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        ' The link is placed at y 166, 57 pixels below "Import Trades" at y 109, forming a
        ' vertical list of tasks.
        Me.KryptonLinkLabel4.Location = New System.Drawing.Point(198, 166)
        Me.KryptonLinkLabel4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel4.Name = "KryptonLinkLabel4"
        ' Its 173-pixel width is 37 wider than the Import Trades link (136), to fit the longer
        ' caption.
        Me.KryptonLinkLabel4.Size = New System.Drawing.Size(173, 29)
        ' Tab order on this page runs message label, Import Trades, Enter Transactions, then the
        ' two buttons.
        Me.KryptonLinkLabel4.TabIndex = 2
        Me.KryptonLinkLabel4.Text = "Enter Transactions"
        Me.KryptonLinkLabel4.Values.ExtraText = ""
        Me.KryptonLinkLabel4.Values.Image = Nothing
        ' Values.Text mirrors Text.
        Me.KryptonLinkLabel4.Values.Text = "Enter Transactions"
        '
        'KryptonLinkLabel3
        '
        Me.KryptonLinkLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        ' TitlePanel style gives the link the same large heading look as the message label above
        ' it.
        Me.KryptonLinkLabel3.Location = New System.Drawing.Point(198, 109)
        Me.KryptonLinkLabel3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLinkLabel3.Name = "KryptonLinkLabel3"
        Me.KryptonLinkLabel3.Size = New System.Drawing.Size(136, 29)
        ' Index 1 makes this the first task link reached by Tab.
        Me.KryptonLinkLabel3.TabIndex = 1
        Me.KryptonLinkLabel3.Text = "Import Trades"
        Me.KryptonLinkLabel3.Values.ExtraText = ""
        Me.KryptonLinkLabel3.Values.Image = Nothing
        ' Values.Text mirrors the link caption.
        Me.KryptonLinkLabel3.Values.Text = "Import Trades"
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        ' The label sits at x 197, one pixel left of the 198 column used by the links and buttons.
        Me.KryptonLabel17.Location = New System.Drawing.Point(197, 31)
        Me.KryptonLabel17.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        ' The 53-pixel height holds both lines that the CR LF pair in the caption produces.
        Me.KryptonLabel17.Size = New System.Drawing.Size(467, 53)
        ' Index 0 places the message first on this page.
        Me.KryptonLabel17.TabIndex = 0
        ' ChrW(13) and ChrW(10) form a carriage return and line feed, which splits the caption
        ' into two lines. The & _ continuation joins "ta" and "sks" into one word, so the break in
        ' the literal never shows.
        Me.KryptonLabel17.Text = "Portfolio succesfully created" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click on following common ta" & _
            "sks to proceed further"
        ' An empty ExtraText keeps the label to its main two-line caption.
        Me.KryptonLabel17.Values.ExtraText = ""
        Me.KryptonLabel17.Values.Image = Nothing
        ' Values.Text builds the same two-line string as Text; edit both together.
        Me.KryptonLabel17.Values.Text = "Portfolio succesfully created" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click on following common ta" & _
            "sks to proceed further"
        '
        'KryptonPage15
        '
        Me.KryptonPage15.Controls.Add(Me.Impnav)
        ' This page's only child is the Import navigator.
        Me.KryptonPage15.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage15.MinimumSize = New System.Drawing.Size(50, 51)
        ' Padding and minimum size above follow the same pattern as the other pages.
        Me.KryptonPage15.Name = "KryptonPage15"
        ' As on the Account setup page, every ribbon-tab colour in the seven state blocks below
        ' stays unset.
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' At 732x406 the page is the same size as Impnav, which fills it.
        Me.KryptonPage15.Size = New System.Drawing.Size(732, 406)
        ' StateCommon: the base values, left unset.
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateDisabled: used while the page is disabled.
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateNormal: the resting appearance.
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StatePressed: used while the tab is held down.
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateSelected: used for the selected tab.
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateTracking: used while the mouse hovers over the tab.
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage15.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' "Import" is the caption on this page's tab.
        Me.KryptonPage15.Text = "Import"
        Me.KryptonPage15.ToolTipTitle = "Page ToolTip"
        ' A distinct UniqueName is needed for each page.
        Me.KryptonPage15.UniqueName = "9EFB73171A864CF79EFB73171A864CF7"
        '
        'Impnav
        '
        Me.Impnav.Bar.ItemSizing = ComponentFactory.Krypton.Navigator.BarItemSizing.SameWidthAndHeight
        ' OneNote tab borders, together with equal-size bar items, give every Import sub-page tab
        ' the same shape.
        Me.Impnav.Bar.TabBorderStyle = ComponentFactory.Krypton.Toolkit.TabBorderStyle.OneNote
        ' The close, context, next and previous buttons each get empty text, no image and a
        ' UniqueName of their own.
        Me.Impnav.Button.CloseButton.ExtraText = ""
        Me.Impnav.Button.CloseButton.Image = Nothing
        Me.Impnav.Button.CloseButton.Text = ""
        Me.Impnav.Button.CloseButton.UniqueName = "E59860F0839440ABE59860F0839440AB"
        ' With CloseButtonAction None, a close click would not remove a page; the close button is
        ' also hidden on the next line.
        Me.Impnav.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.Impnav.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        ' Context button values are set the same way as the close button's.
        Me.Impnav.Button.ContextButton.ExtraText = ""
        Me.Impnav.Button.ContextButton.Image = Nothing
        Me.Impnav.Button.ContextButton.Text = ""
        Me.Impnav.Button.ContextButton.UniqueName = "9B787361B6A342F79B787361B6A342F7"
        ' Next button values, blank like the others.
        Me.Impnav.Button.NextButton.ExtraText = ""
        Me.Impnav.Button.NextButton.Image = Nothing
        Me.Impnav.Button.NextButton.Text = ""
        Me.Impnav.Button.NextButton.UniqueName = "0545D61D51D64A6C0545D61D51D64A6C"
        ' Previous button values, blank like the others.
        Me.Impnav.Button.PreviousButton.ExtraText = ""
        Me.Impnav.Button.PreviousButton.Image = Nothing
        Me.Impnav.Button.PreviousButton.Text = ""
        Me.Impnav.Button.PreviousButton.UniqueName = "FC4BB5C6F7A34FD8FC4BB5C6F7A34FD8"
        ' Docking to Fill makes the navigator track the Import page's 732x406 client area.
        Me.Impnav.Dock = System.Windows.Forms.DockStyle.Fill
        ' ControlClient group back and border styles draw the navigator's group area in the plain
        ' client style.
        Me.Impnav.Group.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.Impnav.Group.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ControlClient
        ' The primary heading "(Empty)" and the secondary single space are only drawn if the
        ' navigator's mode shows a header.
        Me.Impnav.Header.HeaderValuesPrimary.Description = ""
        Me.Impnav.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.Impnav.Header.HeaderValuesPrimary.Image = Nothing
        Me.Impnav.Header.HeaderValuesSecondary.Description = ""
        Me.Impnav.Header.HeaderValuesSecondary.Heading = " "
        Me.Impnav.Header.HeaderValuesSecondary.Image = Nothing
        ' Fill docking sets the position, so this Location matches the docked one at 0,0.
        Me.Impnav.Location = New System.Drawing.Point(0, 0)
        Me.Impnav.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Impnav.Name = "Impnav"
        ' The navigator's own ribbon-tab colours are left unset in every state, the same as on the
        ' pages.
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' HeaderCustom3 sets the back style used behind each page inside this navigator.
        Me.Impnav.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderCustom3
        ' The array order fixes page indexes: KryptonPage1 (Import Info) is 0, KryptonPage2 is 1
        ' and KryptonPage3 is 2.
        Me.Impnav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage1, Me.KryptonPage2, Me.KryptonPage3})
        ' Index 1 opens the navigator on KryptonPage2, not on Import Info. This assignment must
        ' come after AddRange, since the index has to fall within the 0 to 2 range of added pages.
        Me.Impnav.SelectedIndex = 1
        ' Same 732x406 as the host page.
        Me.Impnav.Size = New System.Drawing.Size(732, 406)
        ' StateCommon: base ribbon-tab colours, unset.
        Me.Impnav.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateDisabled colours, unset.
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateNormal colours, unset.
        Me.Impnav.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StatePressed colours, unset.
        Me.Impnav.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateSelected colours, unset.
        Me.Impnav.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateTracking colours, unset.
        Me.Impnav.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.Impnav.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.Impnav.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.Impnav.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.Impnav.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.Impnav.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Index 0 makes the navigator the first focus stop on the Import page.
        Me.Impnav.TabIndex = 0
        '
        'KryptonPage1
        '
        Me.KryptonPage1.AllowDrop = True
        ' The split container fills this page and holds everything shown on Import Info.
        Me.KryptonPage1.Controls.Add(Me.KryptonSplitContainer5)
        Me.KryptonPage1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonPage1.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage1.Name = "KryptonPage1"
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' The page is 728x365. The split container's size and splitter distance below are based on
        ' these figures.
        Me.KryptonPage1.Size = New System.Drawing.Size(728, 365)
        ' StateCommon colours, unset.
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateDisabled colours, unset.
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateNormal colours, unset.
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StatePressed colours, unset.
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateSelected colours, unset.
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateTracking colours, unset.
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage1.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' "Import Info" is this page's tab caption.
        Me.KryptonPage1.Text = "Import Info"
        Me.KryptonPage1.ToolTipTitle = "Page ToolTip"
        ' Page identifier; keep it distinct from the other pages' values.
        Me.KryptonPage1.UniqueName = "7D0CAE20700C4A197D0CAE20700C4A19"
        '
        'KryptonSplitContainer5
        '
        Me.KryptonSplitContainer5.Cursor = System.Windows.Forms.Cursors.Default
        ' Fill docking stretches the container to the page's 728x365.
        Me.KryptonSplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        ' A fixed splitter cannot be dragged, so the 45-pixel option strip at the top keeps its
        ' height.
        Me.KryptonSplitContainer5.IsSplitterFixed = True
        Me.KryptonSplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonSplitContainer5.Name = "KryptonSplitContainer5"
        ' Horizontal orientation stacks the panels, with Panel1 on top for the options and Panel2
        ' below for the step navigator.
        Me.KryptonSplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer5.Panel1
        '
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.KryptonGroup2)
        '
        'KryptonSplitContainer5.Panel2
        '
        Me.KryptonSplitContainer5.Panel2.Controls.Add(Me.impstep1Nav)
        ' Same 728x365 as the host page.
        Me.KryptonSplitContainer5.Size = New System.Drawing.Size(728, 365)
        ' Panel1 gets 45 pixels, matching KryptonGroup2's height. Panel2 gets 365 minus 45 minus
        ' the 1-pixel splitter, which is 319, the exact height given to impstep1Nav.
        Me.KryptonSplitContainer5.SplitterDistance = 45
        ' A 1-pixel splitter leaves almost no visible gap between the option strip and the
        ' navigator.
        Me.KryptonSplitContainer5.SplitterWidth = 1
        ' Index 11 orders the container among the page's controls.
        Me.KryptonSplitContainer5.TabIndex = 11
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        ' FormDockedInactive back and border styles set the option strip visually apart from the
        ' navigator below.
        Me.KryptonGroup2.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormDockedInactive
        ' The border uses the same FormDockedInactive style as the background.
        Me.KryptonGroup2.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.FormDockedInactive
        ' Fill docking also places the group at 0,0 in Panel1.
        Me.KryptonGroup2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroup2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.KryptonRadioButton1)
        ' Both radio buttons share this one group panel.
        Me.KryptonGroup2.Panel.Controls.Add(Me.KryptonRadioButton2)
        ' The 45-pixel height equals the splitter distance, so the group fills Panel1 exactly.
        Me.KryptonGroup2.Size = New System.Drawing.Size(728, 45)
        ' Index 10 places the group within the container's panel.
        Me.KryptonGroup2.TabIndex = 10
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Checked = True
        ' TitleControl style renders the option in a large heading font. File Import is the option
        ' checked at start, set just above.
        Me.KryptonRadioButton1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        ' At y 12 with height 29 the button ends at y 41, inside the 45-pixel strip. Horizontally
        ' it spans 84 to 204.
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(84, 12)
        Me.KryptonRadioButton1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(120, 29)
        ' Index 8 puts File Import ahead of Download trades (9) in tab order.
        Me.KryptonRadioButton1.TabIndex = 8
        Me.KryptonRadioButton1.Text = "File Import"
        Me.KryptonRadioButton1.Values.ExtraText = ""
        Me.KryptonRadioButton1.Values.Image = Nothing
        ' Values.Text mirrors the Text caption.
        Me.KryptonRadioButton1.Values.Text = "File Import"
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        ' Starts at x 264, leaving a 60-pixel gap after the first option, which ends at 204.
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(264, 12)
        Me.KryptonRadioButton2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        ' The 173-pixel width fits the longer caption; the button spans 264 to 437.
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(173, 29)
        ' Index 9 follows File Import.
        Me.KryptonRadioButton2.TabIndex = 9
        Me.KryptonRadioButton2.Text = "Download trades"
        Me.KryptonRadioButton2.Values.ExtraText = ""
        Me.KryptonRadioButton2.Values.Image = Nothing
        ' Values.Text mirrors Text.
        Me.KryptonRadioButton2.Values.Text = "Download trades"
        '
        'impstep1Nav
        '
        Me.impstep1Nav.Button.CloseButton.ExtraText = ""
        ' As on Impnav, the close, context, next and previous buttons each get empty text, no
        ' image and a UniqueName of their own.
        Me.impstep1Nav.Button.CloseButton.Image = Nothing
        Me.impstep1Nav.Button.CloseButton.Text = ""
        ' Each button's UniqueName must differ from the others.
        Me.impstep1Nav.Button.CloseButton.UniqueName = "90E7150BC18D4DD890E7150BC18D4DD8"
        ' Context button values.
        Me.impstep1Nav.Button.ContextButton.ExtraText = ""
        Me.impstep1Nav.Button.ContextButton.Image = Nothing
        Me.impstep1Nav.Button.ContextButton.Text = ""
        Me.impstep1Nav.Button.ContextButton.UniqueName = "86267873F74249CF86267873F74249CF"
        ' Next button values.
        Me.impstep1Nav.Button.NextButton.ExtraText = ""
        Me.impstep1Nav.Button.NextButton.Image = Nothing
        Me.impstep1Nav.Button.NextButton.Text = ""
        Me.impstep1Nav.Button.NextButton.UniqueName = "EE38BBB1305B4575EE38BBB1305B4575"
        ' Previous button values.
        Me.impstep1Nav.Button.PreviousButton.ExtraText = ""
        Me.impstep1Nav.Button.PreviousButton.Image = Nothing
        Me.impstep1Nav.Button.PreviousButton.Text = ""
        Me.impstep1Nav.Button.PreviousButton.UniqueName = "DED9CA7C34AF4D44DED9CA7C34AF4D44"
        ' Fill docking sizes this navigator to Panel2, which is 728x319.
        Me.impstep1Nav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.impstep1Nav.Header.HeaderValuesPrimary.Description = ""
        ' Unlike Impnav, this navigator's mode draws a header group, so these heading strings are
        ' displayed.
        Me.impstep1Nav.Header.HeaderValuesPrimary.Heading = "(Empty)"
        Me.impstep1Nav.Header.HeaderValuesPrimary.Image = Nothing
        Me.impstep1Nav.Header.HeaderValuesSecondary.Description = ""
        Me.impstep1Nav.Header.HeaderValuesSecondary.Heading = " "
        Me.impstep1Nav.Header.HeaderValuesSecondary.Image = Nothing
        ' Docking decides placement; this Location matches it at 0,0.
        Me.impstep1Nav.Location = New System.Drawing.Point(0, 0)
        Me.impstep1Nav.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.impstep1Nav.Name = "impstep1Nav"
        ' HeaderGroupTab wraps the tabbed pages in a header group, which is where the heading
        ' values above are drawn.
        Me.impstep1Nav.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroupTab
        ' The navigator's ribbon-tab colours are left unset in every state below.
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' KryptonPage21 becomes index 0 and KryptonPage22 index 1.
        Me.impstep1Nav.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.KryptonPage21, Me.KryptonPage22})
        ' Index 0 opens the step navigator on KryptonPage21. As with Impnav, this must follow
        ' AddRange.
        Me.impstep1Nav.SelectedIndex = 0
        ' 728x319 is Panel2's height after the 45-pixel strip and the 1-pixel splitter are taken
        ' from 365.
        Me.impstep1Nav.Size = New System.Drawing.Size(728, 319)
        ' StateCommon colours, unset.
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateDisabled colours, unset.
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateNormal colours, unset.
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StatePressed colours, unset.
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateSelected colours, unset.
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' StateTracking colours, unset.
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.impstep1Nav.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' Index 10 orders the navigator within Panel2.
        Me.impstep1Nav.TabIndex = 10
        ' The Text value is the control's internal text; the page tabs show their own captions.
        Me.impstep1Nav.Text = "KryptonNavigator2"
        '
        'KryptonPage21
        '
        Me.KryptonPage21.Controls.Add(Me.impGroup1)
        ' The first step page holds only impGroup1 and uses the standard padding.
        Me.KryptonPage21.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        ' The same 50x51 minimum size as every other page here.
        Me.KryptonPage21.MinimumSize = New System.Drawing.Size(50, 51)
        Me.KryptonPage21.Name = "KryptonPage21"
        ' As on the other pages, the ribbon-tab colours are left unset for each state.
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage21.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        ' 728x319 matches the step navigator, so the page fills its content area.
        Me.KryptonPage21.Size = New System.Drawing.Size(728, 319)
        ' StateCommon ribbon-tab colours left unset so the palette supplies them.
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage21.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
    End Sub
End Class
