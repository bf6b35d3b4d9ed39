' Small stand-in for the Krypton toolkit, written for this program: the enumerations its forms name.
' Most only carry a look, which this stand-in does not draw; NavigatorMode decides what a navigator shows.

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum ButtonCheckState
        Unchecked
        Checked
    End Enum

    Public Enum ButtonStyle
        Standalone
        Alternate
        ListItem
    End Enum

    Public Enum DataGridViewStyle
        Mixed
        Sheet
        Sheet2007
    End Enum

    Public Enum GridStyle
        Sheet
    End Enum

    Public Enum HeaderStyle
        Primary
        Secondary
        DockInactive
    End Enum

    Public Enum InheritBool
        Inherit
        [True]
        [False]
    End Enum

    Public Enum LabelStyle
        NormalPanel
        [Default]
        AlternateSheet
        BoldControl
        BoldPanel
        PanelCustom2
        TitleControl
        TitleControlPanel
        TitlePanel
        ToolTip
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        PanelAlternate
        ControlClient
        ControlGroupBox
        ButtonAlternate
        ButtonCustom3
        ButtonFormClose
        ButtonGallery
        ButtonInputControl
        FormDockedInactive
        GridBackgroundCustom1
        GridBackgroundList
        GridBackgroundRibbon
        GridBackgroundSheet
        GridDataCellList
        HeaderCustom3
        HeaderSecondary
        InputControlError
        TabCustom1
        TabOneNote
    End Enum

    Public Enum PaletteBorderStyle
        ControlClient
        FormDockedInactive
    End Enum

    Public Enum PaletteButtonSpecStyle
        ArrowDown
    End Enum

    Public Enum PaletteButtonStyle
        ButtonSpec
    End Enum

    Public Enum PaletteColorStyle
        Solid
        LinearVertical
    End Enum

    <Flags()> _
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        All = Top Or Bottom Or Left Or Right
    End Enum

    Public Enum PaletteGraphicsHint
        None
        AntiAlias
    End Enum

    Public Enum PaletteMode
        [Global]
        Custom
        Office2010Black
        Office2010Blue
    End Enum

    Public Enum PaletteModeManager
        Office2007Blue
        Office2010Black
        Office2010Blue
        ProfessionalOffice2003
    End Enum

    Public Enum PaletteRelativeAlign
        Near
        Center
        Far
    End Enum

    Public Enum SeparatorStyle
        Plain
    End Enum

    Public Enum TabBorderStyle
        OneNote
        RoundedOutsizeSmall
        SquareEqualLarge
    End Enum

    Public Enum TabStyle
        StandardProfile
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
        Left
        Right
    End Enum

End Namespace

Namespace ComponentFactory.Krypton.Navigator

    Public Enum BarItemSizing
        Individual
        SameWidthAndHeight
    End Enum

    Public Enum ButtonDisplay
        Show
        Hide
    End Enum

    Public Enum ButtonDisplayLogic
        ContextNextPrevious
    End Enum

    Public Enum CloseButtonAction
        None
    End Enum

    Public Enum MapKryptonPageText
        Text
        TextTitle
    End Enum

    ''' <summary>
    ''' What a navigator shows besides its selected page. BarTabGroup shows a row of tabs, the
    ''' three header modes show the page's heading above it, and Group (16) and Panel (17), the
    ''' numbers the designers cast from, show the page alone: the program then picks pages by code.
    ''' </summary>
    Public Enum NavigatorMode
        BarTabGroup = 0
        HeaderBarCheckButtonHeaderGroup = 9
        HeaderGroupTab = 14
        HeaderGroup = 15
        Group = 16
        Panel = 17
    End Enum

End Namespace
