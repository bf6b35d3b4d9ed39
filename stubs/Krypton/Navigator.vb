' Small stand-in for the Krypton toolkit, written for this program: the navigator, which shows one
' of its pages at a time, and the pages.

Imports System.Collections.ObjectModel
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Navigator

    ''' <summary>
    ''' Shows the selected one of its Pages. Depending on NavigatorMode a heading with the page's
    ''' text is shown above it (with previous/next buttons in HeaderGroup mode) and a row of tabs,
    ''' one per visible page; Group and Panel show the page alone. Choosing a tab raises Click,
    ''' then the selection raises SelectedPageChanged and Selected.
    ''' </summary>
    Public Class KryptonNavigator
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly headerStrip As New ToolStrip
        Private ReadOnly headingLabel As New ToolStripLabel
        ''' <summary>
        ''' These are the stub's own heading buttons, shown only in HeaderGroup mode; the
        ''' ButtonSpecs under Button.PreviousButton and Button.NextButton have no effect on them,
        ''' whereas in Krypton those specs define the navigator's previous and next buttons.
        ''' </summary>
        Private ReadOnly previousButton As New ToolStripButton("<")
        Private ReadOnly nextButton As New ToolStripButton(">")
        Private ReadOnly tabStrip As New ToolStrip
        Private mode As NavigatorMode = NavigatorMode.BarTabGroup
        Private selectedPage As KryptonPage

        Public Event SelectedPageChanged As EventHandler
        Public Event Selected As EventHandler(Of KryptonPageEventArgs)

        Public Sub New()
            Pages = New KryptonPageCollection(Me)
            headerStrip.GripStyle = ToolStripGripStyle.Hidden
            tabStrip.GripStyle = ToolStripGripStyle.Hidden
            headingLabel.Font = New Font(headerStrip.Font, FontStyle.Bold)
            previousButton.Alignment = ToolStripItemAlignment.Right
            nextButton.Alignment = ToolStripItemAlignment.Right
            AddHandler previousButton.Click, Sub() StepPage(-1)
            AddHandler nextButton.Click, Sub() StepPage(1)
            headerStrip.Items.AddRange(New ToolStripItem() {headingLabel, nextButton, previousButton})
            ' Both strips dock at the top, the later added one above.
            Controls.Add(tabStrip)
            Controls.Add(headerStrip)
            UpdateView()
        End Sub

        Public ReadOnly Property Pages As KryptonPageCollection
        ''' <summary>
        ''' Bar, Button, Group, Header and Outlook, like PageBackStyle, are only stored, and no code
        ''' in this stub reads them, so setting them changes nothing on screen, unlike Krypton,
        ''' where these settings shape how the bars, buttons, group and header of the navigator
        ''' look.
        ''' </summary>
        Public ReadOnly Property Bar As New NavigatorBar
        Public ReadOnly Property Button As New NavigatorButton
        Public ReadOnly Property Group As New NavigatorGroup
        Public ReadOnly Property Header As New NavigatorHeader
        Public ReadOnly Property Outlook As New NavigatorOutlook
        Public Property PageBackStyle As PaletteBackStyle
        Public ReadOnly Property StateCommon As New PaletteNavigator
        Public ReadOnly Property StateNormal As New PaletteNavigator
        Public ReadOnly Property StateDisabled As New PaletteNavigator
        Public ReadOnly Property StateSelected As New PaletteNavigator
        Public ReadOnly Property OverrideFocus As New PaletteNavigator
        Public ReadOnly Property StatePressed As New PaletteNavigatorOther
        Public ReadOnly Property StateTracking As New PaletteNavigatorOther

        Public Property NavigatorMode As NavigatorMode
            Get
                Return mode
            End Get
            Set(ByVal value As NavigatorMode)
                mode = value
                UpdateView()
            End Set
        End Property

        ''' <summary>Index in Pages of the shown page, -1 when there is none; other values are ignored.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return Pages.IndexOf(selectedPage)
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < Pages.Count AndAlso Pages(value) IsNot selectedPage Then
                    SelectPage(Pages(value))
                End If
            End Set
        End Property

        Private Function ShowsHeader() As Boolean
            Return mode = NavigatorMode.HeaderGroup OrElse mode = NavigatorMode.HeaderGroupTab OrElse mode = NavigatorMode.HeaderBarCheckButtonHeaderGroup
        End Function

        Private Function ShowsTabs() As Boolean
            Return mode <> NavigatorMode.HeaderGroup AndAlso mode <> NavigatorMode.Group AndAlso mode <> NavigatorMode.Panel
        End Function

        Private Sub SelectPage(ByVal page As KryptonPage)
            selectedPage = page
            UpdateView()
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            If page IsNot Nothing Then
                RaiseEvent Selected(Me, New KryptonPageEventArgs(page, Pages.IndexOf(page)))
            End If
        End Sub

        Private Function FirstVisiblePage() As KryptonPage
            For Each page As KryptonPage In Pages
                If page.Visible Then
                    Return page
                End If
            Next
            Return Nothing
        End Function

        Friend Sub PageAdded(ByVal page As KryptonPage)
            Controls.Add(page)
            If selectedPage Is Nothing AndAlso page.Visible Then
                SelectPage(page)
            Else
                UpdateView()
            End If
        End Sub

        Friend Sub PageRemoved(ByVal page As KryptonPage)
            Controls.Remove(page)
            If page Is selectedPage Then
                SelectPage(FirstVisiblePage())
            Else
                UpdateView()
            End If
        End Sub

        ''' <summary>A hidden page loses its tab, and the selection if it had it.</summary>
        Friend Sub PageVisibleChanged(ByVal page As KryptonPage)
            If page Is selectedPage AndAlso Not page.Visible Then
                SelectPage(FirstVisiblePage())
            ElseIf selectedPage Is Nothing AndAlso page.Visible Then
                SelectPage(page)
            Else
                UpdateView()
            End If
        End Sub

        ''' <summary>Rebuilds the tabs and the heading, and shows the selected page only.</summary>
        Friend Sub UpdateView()
            tabStrip.Items.Clear()
            For Each page As KryptonPage In Pages
                If page.Visible Then
                    Dim tab As New ToolStripButton(page.Text, page.ImageSmall)
                    tab.Checked = page Is selectedPage
                    tab.ToolTipText = page.ToolTipTitle
                    tab.Tag = page
                    AddHandler tab.Click, AddressOf TabClick
                    tabStrip.Items.Add(tab)
                End If
                page.ShowPage(page Is selectedPage)
            Next
            If selectedPage Is Nothing Then
                headingLabel.Text = ""
                headingLabel.Image = Nothing
            Else
                headingLabel.Text = selectedPage.Text
                headingLabel.Image = selectedPage.ImageSmall
            End If
            previousButton.Visible = mode = NavigatorMode.HeaderGroup
            nextButton.Visible = mode = NavigatorMode.HeaderGroup
            headerStrip.Visible = ShowsHeader()
            tabStrip.Visible = ShowsTabs()
            PerformLayout()
        End Sub

        Private Sub TabClick(ByVal sender As Object, ByVal e As EventArgs)
            OnClick(e)
            SelectedIndex = Pages.IndexOf(DirectCast(DirectCast(sender, ToolStripItem).Tag, KryptonPage))
        End Sub

        Private Sub StepPage(ByVal direction As Integer)
            Dim index As Integer = SelectedIndex + direction
            While index >= 0 AndAlso index < Pages.Count
                If Pages(index).Visible Then
                    OnClick(EventArgs.Empty)
                    SelectedIndex = index
                    Return
                End If
                index += direction
            End While
        End Sub

        ''' <summary>The pages fill what the heading and tabs leave.</summary>
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim top As Integer = 0
            If ShowsHeader() Then
                top += headerStrip.Height
            End If
            If ShowsTabs() Then
                top += tabStrip.Height
            End If
            For Each page As KryptonPage In Pages
                page.SetBounds(0, top, ClientSize.Width, Math.Max(0, ClientSize.Height - top))
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A page of a KryptonNavigator. Visible = False hides it from the navigator (its tab goes);
    ''' the navigator itself shows only the selected page.
    ''' </summary>
    Public Class KryptonPage
        Inherits Panel
        Implements ISupportInitialize

        Private shown As Boolean = True
        Private smallImage As Image
        Friend Navigator As KryptonNavigator

        Public Property ToolTipTitle As String = ""
        Public Property UniqueName As String = ""
        Public ReadOnly Property StateCommon As New PaletteNavigator
        Public ReadOnly Property StateNormal As New PaletteNavigator
        Public ReadOnly Property StateDisabled As New PaletteNavigator
        Public ReadOnly Property StateSelected As New PaletteNavigator
        Public ReadOnly Property OverrideFocus As New PaletteNavigator
        Public ReadOnly Property StatePressed As New PaletteNavigatorOther
        Public ReadOnly Property StateTracking As New PaletteNavigatorOther

        Public Property ImageSmall As Image
            Get
                Return smallImage
            End Get
            Set(ByVal value As Image)
                smallImage = value
                Navigator?.UpdateView()
            End Set
        End Property

        Public Shadows Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                If Navigator Is Nothing Then
                    MyBase.Visible = value
                Else
                    Navigator.PageVisibleChanged(Me)
                End If
            End Set
        End Property

        Friend Sub ShowPage(ByVal show As Boolean)
            MyBase.Visible = show
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Navigator?.UpdateView()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The pages of a navigator, in order; adding or removing one updates the navigator.</summary>
    Public Class KryptonPageCollection
        Inherits Collection(Of KryptonPage)

        Private ReadOnly owner As KryptonNavigator

        Friend Sub New(ByVal owner As KryptonNavigator)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal pages As KryptonPage())
            For Each page As KryptonPage In pages
                Add(page)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonPage)
            MyBase.InsertItem(index, item)
            item.Navigator = owner
            owner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim page As KryptonPage = Me(index)
            MyBase.RemoveItem(index)
            page.Navigator = Nothing
            owner.PageRemoved(page)
        End Sub

        Protected Overrides Sub ClearItems()
            For index As Integer = Count - 1 To 0 Step -1
                RemoveItem(index)
            Next
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As KryptonPage)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub
    End Class

    Public Class KryptonPageEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As KryptonPage, ByVal index As Integer)
            Me.Item = item
            Me.Index = index
        End Sub

        Public ReadOnly Property Item As KryptonPage
        Public ReadOnly Property Index As Integer
    End Class

    ''' <summary>The look of a navigator or page in one state: kept, and not drawn.</summary>
    Public Class PaletteNavigator
        Public ReadOnly RibbonTab As New PaletteRibbonTab
        Public ReadOnly Tab As New PaletteTriple
        Public ReadOnly CheckButton As New PaletteTriple
        Public ReadOnly HeaderGroup As New PaletteHeaderGroup
    End Class

    ''' <summary>The type of the pressed and tracking states, which the designers cast to.</summary>
    Public Class PaletteNavigatorOther
        Inherits PaletteNavigator
    End Class

    Public Class NavigatorBar
        Public CheckButtonStyle As ButtonStyle
        Public ItemSizing As BarItemSizing
        Public TabBorderStyle As TabBorderStyle
        Public TabStyle As TabStyle
    End Class

    Public Class NavigatorButton
        Public ButtonDisplayLogic As ButtonDisplayLogic
        Public CloseButtonAction As CloseButtonAction
        Public CloseButtonDisplay As ButtonDisplay
        Public ReadOnly CloseButton, ContextButton, NextButton, PreviousButton As New ButtonSpec
    End Class

    Public Class NavigatorGroup
        Public GroupBackStyle As PaletteBackStyle
        Public GroupBorderStyle As PaletteBorderStyle
    End Class

    ''' <summary>Header settings: the heading shows the selected page's Text.</summary>
    Public Class NavigatorHeader
        Public HeaderPositionPrimary As VisualOrientation
        Public HeaderStyleBar As HeaderStyle
        Public HeaderVisibleSecondary As Boolean
        Public ReadOnly HeaderValuesPrimary, HeaderValuesSecondary As New HeaderValues
    End Class

    Public Class NavigatorOutlook
        Public Orientation As Orientation
    End Class

End Namespace
