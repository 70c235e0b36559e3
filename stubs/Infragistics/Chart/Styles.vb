' Stand-in for the Infragistics chart enums and event arguments, with the members the program uses.
Namespace Infragistics.UltraChart.Shared.Styles

    ' The designers also write CType(4, ChartType) for a column chart and CType(20, ChartType) for a doughnut.
    Public Enum ChartType
        ColumnChart = 4
        PieChart = 1
        StackColumnChart = 2
        DoughnutChart = 20
    End Enum

    Public Enum AxisIntervalType
        Custom
        Days
        Number
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        Auto
        None
    End Enum

    Public Enum AxisRangeType
        Automatic
    End Enum

    Public Enum AxisTickStyle
        Smart
    End Enum

    Public Enum ColorModels
        CustomLinear
        CustomSkin
        LinearGradient
        ModerateCustom
        SkinMorpher
    End Enum

    ' Right is the default place of the legend.
    Public Enum LegendLocation
        Right
        Bottom
        North
        Top
    End Enum

    Public Enum LineDrawStyle
        Solid
        Dot
        DashDotDot
    End Enum

    Public Enum PaintElementType
        None
    End Enum

    Public Enum TextOrientation
        Horizontal
        HorizontalLeftFacing
        VerticalLeftFacing
        VerticalRightFacing
    End Enum

    Public Enum TexturePresets
        Checkers
        Estiletto
        Expand1
        HardSide
    End Enum

    Public Enum TooltipDisplay
        MouseMove
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Shared.Events

    Public Class ChartDataEventArgs
        Inherits EventArgs
    End Class

    ' Raised when the chart has nothing to draw; Text and LabelStyle say what it shows instead.
    Public Class ChartDataInvalidEventArgs
        Inherits EventArgs
        Public Property Text As String
        Public Property LabelStyle As New Global.Infragistics.UltraChart.Resources.Appearance.LabelStyle()
    End Class

End Namespace
