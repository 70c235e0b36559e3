' Stand-in for the Infragistics chart appearance objects: property bags the designers fill; the chart
' reads the few it draws with (legend, pie and doughnut sizes, skin colours).
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Resources.Appearance

    Public Class AxisAppearance
        Public Property BackColor As Color = Color.Empty
        Public Property PE As New PaintElement()
        Public Property X As New AxisItem()
        Public Property X2 As New AxisItem()
        Public Property Y As New AxisItem()
        Public Property Y2 As New AxisItem()
        Public Property Z As New AxisItem()
        Public Property Z2 As New AxisItem()
    End Class

    ''' <summary>
    ''' Of these, the chart in this stub reads only Labels.Font and Labels.FontColor of the X and Y
    ''' items. Ranges, tickmarks, gridlines, line settings and Visible change nothing here, unlike
    ''' Infragistics, which draws the axes by them.
    ''' </summary>
    Public Class AxisItem
        Public Property Extent As Integer
        Public Property Labels As New AxisLabelAppearance()
        Public Property LineColor As Color = Color.Empty
        Public Property LineThickness As Integer = 1
        Public Property MajorGridLines As New GridlinesAppearance()
        Public Property MinorGridLines As New GridlinesAppearance()
        Public Property RangeMin As Integer
        Public Property RangeType As AxisRangeType
        Public Property TickmarkInterval As Double
        Public Property TickmarkIntervalType As AxisIntervalType
        Public Property TickmarkStyle As AxisTickStyle
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisLabelAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Empty
        Public Property HorizontalAlign As StringAlignment
        Public Property ItemFormatString As String
        Public Property Layout As New AxisLabelLayoutAppearance()
        Public Property Orientation As TextOrientation
        Public Property SeriesLabels As New AxisSeriesLabelAppearance()
        Public Property VerticalAlign As StringAlignment
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisLabelLayoutAppearance
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class

    Public Class AxisSeriesLabelAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Empty
        Public Property FormatString As String
        Public Property HorizontalAlign As StringAlignment
        Public Property Layout As New AxisLabelLayoutAppearance()
        Public Property Orientation As TextOrientation
        Public Property VerticalAlign As StringAlignment
    End Class

    Public Class BorderAppearance
        Public Property Color As Color = Color.Empty
        Public Property Thickness As Integer
    End Class

    ''' <summary>
    ''' Only the Fill colours of Skin.PEs are read, and only for column charts. ModelStyle,
    ''' ColorBegin, ColorEnd and AlphaLevel are ignored here, whereas Infragistics colours the chart
    ''' by them.
    ''' </summary>
    Public Class ColorAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color = Color.Empty
        Public Property ColorEnd As Color = Color.Empty
        Public Property ModelStyle As ColorModels
        Public Property Skin As New SkinAppearance()
    End Class

    Public Class SkinAppearance
        Public Property ApplyRowWise As Boolean
        Public ReadOnly Property PEs As New PaintElementCollection()
    End Class

    Public Class PaintElement
        Public Property ElementType As PaintElementType
        Public Property Fill As Color = Color.Empty
        Public Property Stroke As Color = Color.Empty
        Public Property StrokeWidth As Integer
        Public Property Texture As TexturePresets
    End Class

    Public Class PaintElementCollection
        Inherits List(Of PaintElement)
    End Class

    Public Class PieLabelAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Empty
        Public Property LeaderLineColor As Color = Color.Empty
    End Class

    ' RadiusFactor: the pie's diameter in percent of the plot area; InnerRadius: the hole in percent of the radius.
    Public Class PieChartAppearance
        Public Property BreakDistancePercentage As Integer
        Public Property Labels As New PieLabelAppearance()
        Public Property RadiusFactor As Integer = 90
    End Class

    Public Class DoughnutChartAppearance
        Inherits PieChartAppearance
        Public Property InnerRadius As Integer = 50
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New EffectsCollection()
    End Class

    Public Class EffectsCollection
        Inherits List(Of GradientEffect)
    End Class

    ''' <summary>
    ''' This class has no members, and the chart in this stub never reads Effects, so added effects
    ''' change nothing, unlike Infragistics.
    ''' </summary>
    Public Class GradientEffect
    End Class

    Public Class GridlinesAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property Color As Color = Color.Empty
        Public Property DrawStyle As LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property FontSizeBestFit As Boolean
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Center
        Public Property VerticalAlign As StringAlignment = StringAlignment.Center
    End Class

    ' SpanPercentage: the legend's share of the chart's width (or height when at the top or bottom).
    Public Class LegendAppearance
        Public Property BackgroundColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderThickness As Integer
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property Location As LegendLocation
        Public Property Margins As New MarginsAppearance()
        Public Property MoreIndicatorText As String
        Public Property SpanPercentage As Integer = 25
        Public Property Visible As Boolean = True
    End Class

    Public Class MarginsAppearance
        Public Property Bottom As Integer
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
    End Class

    Public Class TitleAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Empty
        Public Property HorizontalAlign As StringAlignment
    End Class

    Public Class WinTooltipAppearance
        Public Property Display As TooltipDisplay
        Public Property Font As Font
        Public Property FormatString As String
        Public Property HighlightFillColor As Color = Color.Empty
        Public Property HighlightOutlineColor As Color = Color.Empty
    End Class

End Namespace
