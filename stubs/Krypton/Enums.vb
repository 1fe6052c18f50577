' Stand-in for the ComponentFactory Krypton Toolkit, which no package registry here serves: only the
' types and members that the programs use, written from their callers. This file: the enums, with
' the named values the programs use (plus a default where one is needed). Numeric casts such as
' CType(43, PaletteColorStyle) compile against any enum and are kept as set.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum ButtonCheckState
        NotCheckButton
        Unchecked
        Checked
    End Enum

    Public Enum ButtonEnabled
        Container
        [True]
        [False]
    End Enum

    Public Enum HeaderStyle
        Primary
        Secondary
    End Enum

    Public Enum InheritBool
        Inherit
        [True]
        [False]
    End Enum

    Public Enum KryptonLinkBehavior
        AlwaysUnderline
        HoverUnderline
        NeverUnderline
    End Enum

    Public Enum PaletteBackStyle
        ControlClient
        PanelAlternate
    End Enum

    Public Enum PaletteBorderStyle
        ControlClient
    End Enum

    Public Enum PaletteButtonSpecStyle
        Generic
        ArrowLeft
        ArrowRight
        RibbonMinimize
        RibbonExpand
    End Enum

    Public Enum PaletteButtonStyle
        Form
        Gallery
        InputControl
    End Enum

    Public Enum PaletteColorStyle
        ExpertTracking = 1
        GlassBottom
        GlassFade
        GlassNormalStump
        GlassSimpleFull
        Linear50
        OneNote
        QuarterPhase
        Rounded
    End Enum

    <Flags>
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Enum PaletteImageEffect
        Light = 1
    End Enum

    Public Enum PaletteImageStyle
        CenterMiddle = 1
    End Enum

    Public Enum PaletteMode
        [Global]
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
    End Enum

    Public Enum PaletteModeManager
        Office2010Silver
    End Enum

    Public Enum PaletteRelativeAlign
        Inherit
        Near
    End Enum

    Public Enum PaletteRelativeEdgeAlign
        Far
        Near
    End Enum

End Namespace
