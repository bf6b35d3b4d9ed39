' Small stand-in for the Krypton toolkit, written for this program: palettes, states and styles.
' The forms' designers set colours, fonts and styles through these; the stand-in keeps the values
' and draws with the plain Windows Forms look, so they are simple holders shared by every control.

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>The look of a text: ShortText and LongText of a content.</summary>
    Public Class PaletteText
        ''' <summary>
        ''' Plain public fields hold these values. In Krypton the palette members are properties
        ''' whose setters make the controls that use them repaint, but writing a field here redraws
        ''' nothing.
        ''' </summary>
        Public Font As System.Drawing.Font
        Public Color1 As Color
        Public ColorStyle As PaletteColorStyle
        Public TextH As PaletteRelativeAlign
    End Class

    Public Class PaletteContent
        Inherits PaletteText
        Public ReadOnly ShortText As New PaletteText
        Public ReadOnly LongText As New PaletteText
        Public Padding As Padding
        Public AdjacentGap As Integer
    End Class

    Public Class PaletteBack
        Public Color1, Color2 As Color
        Public ColorStyle As PaletteColorStyle
        Public Draw As InheritBool
        Public GraphicsHint As PaletteGraphicsHint
    End Class

    Public Class PaletteBorder
        Inherits PaletteBack
        Public DrawBorders As PaletteDrawBorders
        Public Rounding, Width As Integer
    End Class

    ''' <summary>Background, border and content of one state of a button, header, tab or cell.</summary>
    Public Class PaletteTriple
        Public ReadOnly Back As New PaletteBack
        Public ReadOnly Border As New PaletteBorder
        Public ReadOnly Content As New PaletteContent
    End Class

    Public Class PaletteDataGridView
        Public BackStyle As PaletteBackStyle
        Public ReadOnly DataCell As New PaletteTriple
        Public ReadOnly HeaderColumn As New PaletteTriple
    End Class

    Public Class PaletteHeaderGroup
        Public ReadOnly Back As New PaletteBack
        Public ReadOnly Border As New PaletteBorder
        Public ReadOnly HeaderPrimary As New PaletteTriple
        Public ReadOnly HeaderSecondary As New PaletteTriple
        Public ReadOnly HeaderBar As New PaletteTriple
        Public OverlayHeaders As InheritBool
        Public PrimaryHeaderPadding, SecondaryHeaderPadding As Padding
    End Class

    Public Class PaletteRibbonColors
        Public BackColor1, BackColor2, BackColor3, BackColor4, BackColor5, TextColor As Color
    End Class

    Public Class PaletteRibbonTab
        Public ReadOnly TabDraw As New PaletteRibbonColors
    End Class

    ''' <summary>The states a style of the palette can be given, each holding a T.</summary>
    Public Class PaletteStates(Of T As New)
        ''' <summary>
        ''' Each state is its own new T with no link to the others. In Krypton, values left unset on
        ''' a state are inherited from StateCommon and the base palette. Here a value set on
        ''' StateCommon is not seen through StateNormal or any other state.
        ''' </summary>
        Public ReadOnly StateCommon, StateNormal, StateDisabled, StatePressed, StateTracking As New T
        Public ReadOnly StateCheckedNormal, StateCheckedPressed, StateCheckedTracking, StateSelected As New T
        Public ReadOnly StateActive, StateInactive, StateContextNormal, StateContextTracking As New T
        Public ReadOnly StateContextCheckedNormal, StateContextCheckedTracking As New T
        Public ReadOnly OverrideDefault, OverrideFocus As New T
    End Class

    Public Class PaletteButtonStyles
        Public ReadOnly ButtonCommon, ButtonButtonSpec, ButtonLowProfile, ButtonStandalone As New PaletteStates(Of PaletteTriple)
    End Class

    Public Class PaletteControlStyles
        Public ReadOnly ControlCommon, ControlToolTip As New PaletteStates(Of PaletteTriple)
    End Class

    Public Class PaletteGridStyles
        Public ReadOnly GridCommon, GridCustom1, GridList, GridSheet As New PaletteStates(Of PaletteDataGridView)
    End Class

    Public Class PaletteHeaderStyles
        Public ReadOnly HeaderCommon, HeaderPrimary, HeaderSecondary As New PaletteStates(Of PaletteTriple)
    End Class

    Public Class PaletteLabelStyles
        Public ReadOnly LabelToolTip As New PaletteStates(Of PaletteContent)
    End Class

    Public Class PalettePanelStyles
        Public ReadOnly PanelCommon, PanelClient, PanelAlternate As New PaletteStates(Of PaletteBack)
    End Class

    Public Class PaletteRibbonGeneral
        Public DisabledDark, DisabledLight, GroupDialogDark, GroupDialogLight, GroupSeparatorDark, GroupSeparatorLight As Color
        Public MinimizeBarDarkColor, MinimizeBarLightColor, QATButtonDarkColor, QATButtonLightColor As Color
        Public TabSeparatorColor, TabSeparatorContextColor As Color
    End Class

    Public Class PaletteRibbon
        Public ReadOnly RibbonGeneral As New PaletteRibbonGeneral
        Public ReadOnly RibbonAppMenuDocs, RibbonAppMenuDocsEntry, RibbonAppMenuDocsTitle, RibbonAppMenuInner, RibbonAppMenuOuter As New PaletteRibbonColors
        Public ReadOnly RibbonGalleryBack, RibbonGalleryBorder, RibbonQATFullbar, RibbonQATOverflow As New PaletteRibbonColors
        Public ReadOnly RibbonAppButton, RibbonGroupArea, RibbonGroupButtonText, RibbonGroupCheckBoxText As New PaletteStates(Of PaletteRibbonColors)
        Public ReadOnly RibbonGroupCollapsedBack, RibbonGroupCollapsedBorder, RibbonGroupCollapsedFrameBack As New PaletteStates(Of PaletteRibbonColors)
        Public ReadOnly RibbonGroupCollapsedFrameBorder, RibbonGroupCollapsedText, RibbonGroupLabelText As New PaletteStates(Of PaletteRibbonColors)
        Public ReadOnly RibbonGroupNormalBorder, RibbonGroupNormalTitle, RibbonGroupRadioButtonText As New PaletteStates(Of PaletteRibbonColors)
        Public ReadOnly RibbonQATMinibar, RibbonTab As New PaletteStates(Of PaletteRibbonColors)
    End Class

    Public Class PaletteToolMenuStatus
        Public UseRoundedEdges As InheritBool
        Public ReadOnly Button As New ToolButtonColors
        Public ReadOnly Grip As New ToolGripColors
        Public ReadOnly Menu As New ToolMenuColors
        Public ReadOnly MenuStrip As New ToolMenuStripColors
        Public ReadOnly Rafting As New ToolRaftingColors
        Public ReadOnly Separator As New ToolSeparatorColors
        Public ReadOnly StatusStrip As New ToolStatusStripColors
        Public ReadOnly ToolStrip As New ToolStripColors
    End Class

    Public Class ToolButtonColors
        Public ButtonCheckedGradientBegin, ButtonCheckedGradientEnd, ButtonCheckedGradientMiddle As Color
        Public ButtonCheckedHighlight, ButtonCheckedHighlightBorder As Color
        Public ButtonPressedBorder, ButtonPressedGradientBegin, ButtonPressedGradientEnd, ButtonPressedGradientMiddle As Color
        Public ButtonPressedHighlight, ButtonPressedHighlightBorder As Color
        Public ButtonSelectedBorder, ButtonSelectedGradientBegin, ButtonSelectedGradientEnd, ButtonSelectedGradientMiddle As Color
        Public ButtonSelectedHighlight, ButtonSelectedHighlightBorder As Color
        Public CheckBackground, CheckPressedBackground, CheckSelectedBackground As Color
        Public OverflowButtonGradientBegin, OverflowButtonGradientEnd, OverflowButtonGradientMiddle As Color
    End Class

    Public Class ToolGripColors
        Public GripDark, GripLight As Color
    End Class

    Public Class ToolMenuColors
        Public ImageMarginGradientBegin, ImageMarginGradientEnd, ImageMarginGradientMiddle As Color
        Public ImageMarginRevealedGradientBegin, ImageMarginRevealedGradientEnd, ImageMarginRevealedGradientMiddle As Color
        Public MenuBorder, MenuItemBorder, MenuItemText As Color
        Public MenuItemPressedGradientBegin, MenuItemPressedGradientEnd, MenuItemPressedGradientMiddle As Color
        Public MenuItemSelected, MenuItemSelectedGradientBegin, MenuItemSelectedGradientEnd As Color
    End Class

    Public Class ToolMenuStripColors
        Public MenuStripGradientBegin, MenuStripGradientEnd, MenuStripText As Color
    End Class

    Public Class ToolRaftingColors
        Public RaftingContainerGradientBegin, RaftingContainerGradientEnd As Color
    End Class

    Public Class ToolSeparatorColors
        Public SeparatorDark, SeparatorLight As Color
    End Class

    Public Class ToolStatusStripColors
        Public StatusStripGradientBegin, StatusStripGradientEnd, StatusStripText As Color
    End Class

    Public Class ToolStripColors
        Public ToolStripBorder, ToolStripDropDownBackground, ToolStripText As Color
        Public ToolStripContentPanelGradientBegin, ToolStripContentPanelGradientEnd As Color
        Public ToolStripGradientBegin, ToolStripGradientEnd, ToolStripGradientMiddle As Color
        Public ToolStripPanelGradientBegin, ToolStripPanelGradientEnd As Color
    End Class

    ''' <summary>A custom palette: kept, and not drawn with.</summary>
    Public Class KryptonPalette
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AllowFormChrome As InheritBool
        Public Property BasePaletteMode As PaletteMode
        Public ReadOnly Property ButtonStyles As New PaletteButtonStyles
        Public ReadOnly Property ControlStyles As New PaletteControlStyles
        Public ReadOnly Property GridStyles As New PaletteGridStyles
        Public ReadOnly Property HeaderGroup As New PaletteStates(Of PaletteHeaderGroup)
        Public ReadOnly Property HeaderStyles As New PaletteHeaderStyles
        Public ReadOnly Property LabelStyles As New PaletteLabelStyles
        Public ReadOnly Property PanelStyles As New PalettePanelStyles
        Public ReadOnly Property Ribbon As New PaletteRibbon
        Public ReadOnly Property ToolMenuStatus As New PaletteToolMenuStatus
    End Class

    ''' <summary>Chooses the palette of the whole program: kept, and not drawn with.</summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' In Krypton, setting GlobalPaletteMode or GlobalPalette restyles every Krypton control of
        ''' the program at once. Here both are plain auto-properties, and assigning them restyles no
        ''' control.
        ''' </summary>
        Public Property GlobalPaletteMode As PaletteModeManager
        Public Property GlobalPalette As KryptonPalette
    End Class

End Namespace
