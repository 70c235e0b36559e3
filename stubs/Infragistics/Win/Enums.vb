' Stand-in for the Infragistics.Win enumerations (designer settings; the values are stored only).
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum Alpha
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum BackHatchStyle
        None
        ForwardDiagonal
        LightUpwardDiagonal
        Percent25
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        Office2007
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
        Container
        Form
    End Enum

    Public Enum GradientStyle
        None
        Vertical
        Horizontal
        BackwardDiagonal
        ForwardDiagonal
        FormFill
        GlassBottom20
        GlassBottom75Percent
        GlassTop37Bright
        GlassTop50
        GlassTop50Percent
        VerticalBump
        VerticalWithGlassBottom50
    End Enum

    Public Enum HeaderStyle
        WindowsVista
        WindowsXPCommand
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
        Word
    End Enum

    ''' <summary>
    ''' These enums hold only some of the library's members, and in their own order, so their
    ''' numeric values differ from the library's and a setting stored as a number does not carry
    ''' over.
    ''' </summary>
    Public Enum UIElementBorderStyle
        None
        Solid
        Dotted
        Etched
        InsetSoft
        LightPanel
        Raised
        RotatedTab
        Rounded1
        Rounded1Etched
        Rounded3
        Rounded4
        Rounded4Thick
        Rounded5Top
        RoundedSoft
        RoundedSolid
        TwoColor
        WindowsVista
    End Enum

    Public Enum UIElementButtonStyle
        Button3D
        ButtonSoft
        FlatBorderless
        Office2003
        Office2003Button
        Office2003ToolbarButton
        Office2007WindowsVistaToolButton
        VisualStudio2005Button
        VS2005Button
        WindowsReplacement
        WindowsXPButton
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        TopLeft
        LeftTop
        VerticalLeftFacingLeft
    End Enum

    Public Enum TabStyle
        Flat
        ExcelHybrid
        Office2003
        Office2007
        Office2007Ribbon
        VisualStudio2005
    End Enum

    Public Enum TextOrientation
        Horizontal
        VerticalLeftFacingLeft
    End Enum

End Namespace
