' Stand-in for the Infragistics scroll bar look (designer settings, stored only).
Namespace Infragistics.Win.UltraWinScrollBar

    ''' <summary>
    ''' Each appearance property starts as its own new Appearance object.
    ''' </summary>
    Public Class ScrollBarLook
        Public Property Appearance As New Infragistics.Win.Appearance()
        Public Property AppearanceVertical As New Infragistics.Win.Appearance()
        Public Property ButtonAppearance As New Infragistics.Win.Appearance()
        Public Property ThumbAppearance As New Infragistics.Win.Appearance()
        Public Property TrackAppearance As New Infragistics.Win.Appearance()
        Public Property ViewStyle As ScrollBarViewStyle
    End Class

    Public Enum ScrollBarViewStyle
        Flat
        Office2003
        Office2007
        WindowsVista
    End Enum

End Namespace
