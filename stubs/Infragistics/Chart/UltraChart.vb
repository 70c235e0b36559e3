' Stand-in for the Infragistics chart control: draws its DataTable (a label column plus numeric columns)
' as a pie, doughnut, column or stacked column chart with a legend.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.Win.UltraWinChart

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Public Event InvalidDataReceived(sender As Object, e As ChartDataInvalidEventArgs)
        ''' <summary>
        ''' Raised with an empty ChartDataEventArgs on a click inside any drawn slice or column, so
        ''' handlers get no row, column or value, unlike Infragistics, whose arguments carry them.
        ''' </summary>
        Public Event ChartDataClicked(sender As Object, e As ChartDataEventArgs)

        Public Property Axis As New AxisAppearance()
        ''' <summary>
        ''' Border and Tooltips are never read in this stub, so no border or tooltip appears,
        ''' whereas Infragistics' UltraChart draws them from these settings.
        ''' </summary>
        Public Property Border As New BorderAppearance()
        Public Property ColorModel As New ColorAppearance()
        Public Property DoughnutChart As New DoughnutChartAppearance()
        Public Property Effects As New EffectsAppearance()
        Public Property Legend As New LegendAppearance()
        Public Property PieChart As New PieChartAppearance()
        Public Property TitleBottom As New TitleAppearance()
        Public Property Tooltips As New WinTooltipAppearance()

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick,
            Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.HotPink, Color.OliveDrab, Color.SlateGray,
            Color.Chocolate, Color.RoyalBlue}

        Private m_ChartType As ChartType = ChartType.ColumnChart
        Private m_DataSource As Object
        Private m_EmptyChartText As String = "No data to display."
        Private m_Invalid As ChartDataInvalidEventArgs   ' the answer of the last InvalidDataReceived, until the data changes
        Private m_Hits As New List(Of GraphicsPath)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property ChartType As ChartType
            Get
                Return m_ChartType
            End Get
            Set(value As ChartType)
                m_ChartType = value
                DataChanged()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                DataChanged()
            End Set
        End Property

        Public Property EmptyChartText As String
            Get
                Return m_EmptyChartText
            End Get
            Set(value As String)
                m_EmptyChartText = value
                DataChanged()
            End Set
        End Property

        ' Reads the DataSource again and redraws.
        Public Sub DataBind()
            DataChanged()
        End Sub

        ' The chart as a picture of the control's size.
        Public ReadOnly Property Image As Image
            Get
                Dim bmp As New Bitmap(Math.Max(1, ClientSize.Width), Math.Max(1, ClientSize.Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Render(g, New Rectangle(Point.Empty, bmp.Size), Nothing)
                End Using
                Return bmp
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Sub DataChanged()
            m_Invalid = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim hits As New List(Of GraphicsPath)
            Render(e.Graphics, ClientRectangle, hits)
            For Each p As GraphicsPath In m_Hits
                p.Dispose()
            Next
            m_Hits = hits
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each p As GraphicsPath In m_Hits
                If p.IsVisible(e.Location) Then
                    RaiseEvent ChartDataClicked(Me, New ChartDataEventArgs())
                    Exit For
                End If
            Next
        End Sub

        ' The chart's data: one label per row, one series per numeric column.
        Private Class ChartData
            Public Labels As New List(Of String)
            Public SeriesNames As New List(Of String)
            Public Values As New List(Of Double())   ' per series, one value per row
        End Class

        Private Function ReadData() As ChartData
            ' Only a DataTable is read. Any other source, such as a DataView or a list, draws as
            ' empty here, whereas Infragistics also binds those.
            Dim dt As DataTable = TryCast(m_DataSource, DataTable)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
            Dim labelCol As DataColumn = Nothing
            Dim data As New ChartData()
            For Each col As DataColumn In dt.Columns
                If IsNumericColumn(col) Then
                    Dim vals(dt.Rows.Count - 1) As Double
                    For i As Integer = 0 To dt.Rows.Count - 1
                        If Not dt.Rows(i).IsNull(col) Then vals(i) = Convert.ToDouble(dt.Rows(i)(col))
                    Next
                    data.SeriesNames.Add(col.ColumnName)
                    data.Values.Add(vals)
                ElseIf labelCol Is Nothing Then
                    labelCol = col
                End If
            Next
            For i As Integer = 0 To dt.Rows.Count - 1
                data.Labels.Add(If(labelCol Is Nothing, CStr(i + 1), Convert.ToString(dt.Rows(i)(labelCol))))
            Next
            ' A pie shows the first numeric column only.
            If IsPie() AndAlso data.Values.Count > 1 Then
                data.Values.RemoveRange(1, data.Values.Count - 1)
                data.SeriesNames.RemoveRange(1, data.SeriesNames.Count - 1)
            End If
            Dim anyValue As Boolean = False
            For Each vals As Double() In data.Values
                For Each v As Double In vals
                    If v <> 0 AndAlso Not (IsPie() AndAlso v < 0) Then anyValue = True
                Next
            Next
            Return If(anyValue, data, Nothing)
        End Function

        ' The number types run from SByte to Decimal in TypeCode.
        Private Shared Function IsNumericColumn(col As DataColumn) As Boolean
            Dim code As TypeCode = Type.GetTypeCode(col.DataType)
            Return code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal
        End Function

        Private Function IsPie() As Boolean
            Return m_ChartType = ChartType.PieChart OrElse m_ChartType = ChartType.DoughnutChart
        End Function

        Private Sub Render(g As Graphics, bounds As Rectangle, hits As List(Of GraphicsPath))
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, bounds)
            End Using
            Dim data As ChartData = ReadData()
            If data Is Nothing Then
                DrawInvalid(g, bounds)
                Return
            End If
            m_Invalid = Nothing
            Dim plot As Rectangle = Rectangle.Inflate(bounds, -8, -8)
            If Legend.Visible Then
                Dim names As List(Of String) = If(IsPie(), data.Labels, data.SeriesNames)
                plot = DrawLegend(g, plot, names)
            End If
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            ' Every chart type other than pie and doughnut is drawn as columns here, so any other
            ' ChartType value still shows columns, unlike Infragistics.
            If IsPie() Then
                DrawPie(g, plot, data, hits)
            Else
                DrawColumns(g, plot, data, hits)
            End If
        End Sub

        ' Nothing to draw: asks the handlers what to show (once per data state) and draws that text.
        Private Sub DrawInvalid(g As Graphics, bounds As Rectangle)
            If m_Invalid Is Nothing Then
                m_Invalid = New ChartDataInvalidEventArgs() With {.Text = m_EmptyChartText}
                RaiseEvent InvalidDataReceived(Me, m_Invalid)
            End If
            Dim style As LabelStyle = m_Invalid.LabelStyle
            If String.IsNullOrEmpty(m_Invalid.Text) Then Return
            Dim font As Font = If(style.Font, Me.Font)
            Dim ownFont As Font = Nothing
            If style.FontSizeBestFit Then
                Dim size As SizeF = g.MeasureString(m_Invalid.Text, font)
                Dim scale As Single = Math.Min(bounds.Width * 0.8F / size.Width, bounds.Height * 0.5F / size.Height)
                If scale > 0 Then
                    ownFont = New Font(font.FontFamily, Math.Max(1.0F, font.Size * scale), font.Style)
                    font = ownFont
                End If
            End If
            Using sf As New StringFormat() With {.Alignment = style.HorizontalAlign, .LineAlignment = style.VerticalAlign},
                  b As New SolidBrush(If(style.FontColor.IsEmpty, ForeColor, style.FontColor))
                g.DrawString(m_Invalid.Text, font, b, bounds, sf)
            End Using
            If ownFont IsNot Nothing Then ownFont.Dispose()
        End Sub

        Private Function ItemColor(index As Integer) As Color
            If Not IsPie() Then
                Dim fills As New List(Of Color)
                For Each pe As PaintElement In ColorModel.Skin.PEs
                    If Not pe.Fill.IsEmpty Then fills.Add(pe.Fill)
                Next
                If fills.Count > 0 Then Return fills(index Mod fills.Count)
            End If
            Return Palette(index Mod Palette.Length)
        End Function

        ' Draws the legend at its side of the area and returns what is left for the plot.
        Private Function DrawLegend(g As Graphics, area As Rectangle, names As List(Of String)) As Rectangle
            Dim font As Font = If(Legend.Font, Me.Font)
            Dim span As Integer = Math.Max(5, Math.Min(60, Legend.SpanPercentage))
            Dim lineH As Integer = CInt(Math.Ceiling(font.GetHeight(g))) + 4
            Dim box As Rectangle
            Dim horizontal As Boolean = Legend.Location <> LegendLocation.Right
            If Not horizontal Then
                Dim w As Integer = area.Width * span \ 100
                box = New Rectangle(area.Right - w, area.Top, w, area.Height)
                area.Width -= w + 8
            Else
                Dim h As Integer = Math.Max(lineH, area.Height * span \ 100)
                If Legend.Location = LegendLocation.Bottom Then
                    box = New Rectangle(area.Left, area.Bottom - h, area.Width, h)
                Else
                    box = New Rectangle(area.Left, area.Top, area.Width, h)
                    area.Y += h + 8
                End If
                area.Height -= h + 8
            End If
            If Not Legend.BackgroundColor.IsEmpty Then
                Using b As New SolidBrush(Legend.BackgroundColor)
                    g.FillRectangle(b, box)
                End Using
            End If
            If Not Legend.BorderColor.IsEmpty Then
                Using p As New Pen(Legend.BorderColor)
                    g.DrawRectangle(p, box.X, box.Y, box.Width - 1, box.Height - 1)
                End Using
            End If
            Dim x As Integer = box.Left + 4, y As Integer = box.Top + 4
            Using tb As New SolidBrush(If(Legend.FontColor.IsEmpty, ForeColor, Legend.FontColor)),
                  sf As New StringFormat() With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                For i As Integer = 0 To names.Count - 1
                    Dim textW As Integer = If(horizontal, CInt(g.MeasureString(names(i), font).Width) + lineH + 12, box.Width - 8)
                    If horizontal AndAlso x + textW > box.Right AndAlso x > box.Left + 4 Then
                        x = box.Left + 4 : y += lineH
                    End If
                    ' Names that do not fit are dropped with no indicator, and MoreIndicatorText
                    ' is never read, unlike Infragistics, which shows that text for the hidden
                    ' items.
                    If y + lineH > box.Bottom Then Exit For
                    Using b As New SolidBrush(ItemColor(i))
                        g.FillRectangle(b, x, y + 2, lineH - 6, lineH - 6)
                    End Using
                    g.DrawString(names(i), font, tb, New RectangleF(x + lineH, y, Math.Min(textW, box.Right - x) - lineH, lineH), sf)
                    If horizontal Then x += textW Else y += lineH
                Next
            End Using
            Return area
        End Function

        Private Sub DrawPie(g As Graphics, plot As Rectangle, data As ChartData, hits As List(Of GraphicsPath))
            ' BreakDistancePercentage is not read, so no slice is ever pulled out of the pie in
            ' this stub.
            Dim look As PieChartAppearance = If(m_ChartType = ChartType.DoughnutChart, DoughnutChart, PieChart)
            Dim factor As Integer = If(look.RadiusFactor > 0, Math.Min(100, look.RadiusFactor), 90)
            Dim d As Single = Math.Min(plot.Width, plot.Height) * factor / 100.0F
            Dim outer As New RectangleF(plot.Left + (plot.Width - d) / 2, plot.Top + (plot.Height - d) / 2, d, d)
            Dim holeD As Single = 0
            If m_ChartType = ChartType.DoughnutChart Then holeD = d * Math.Max(0, Math.Min(95, DoughnutChart.InnerRadius)) / 100.0F
            Dim hole As New RectangleF(outer.X + (d - holeD) / 2, outer.Y + (d - holeD) / 2, holeD, holeD)
            Dim vals As Double() = data.Values(0)
            Dim total As Double = 0
            For Each v As Double In vals
                If v > 0 Then total += v
            Next
            Dim start As Single = -90
            Dim font As Font = If(look.Labels.Font, Me.Font)
            For i As Integer = 0 To vals.Length - 1
                If vals(i) <= 0 Then Continue For
                Dim sweep As Single = CSng(vals(i) / total * 360)
                Dim path As New GraphicsPath()
                If holeD > 0 Then
                    path.AddArc(outer, start, sweep)
                    path.AddArc(hole, start + sweep, -sweep)
                    path.CloseFigure()
                ElseIf sweep >= 360 Then
                    path.AddEllipse(outer)
                Else
                    path.AddPie(outer.X, outer.Y, outer.Width, outer.Height, start, sweep)
                End If
                Using b As New SolidBrush(ItemColor(i)), p As New Pen(BackColor)
                    g.FillPath(b, path)
                    g.DrawPath(p, path)
                End Using
                ' The share in percent, in the middle of the slice when it has room.
                If sweep >= 18 Then
                    Dim mid As Double = (start + sweep / 2) * Math.PI / 180
                    Dim r As Double = (d / 2 + holeD / 2) / 2
                    If holeD = 0 Then r = d * 0.32
                    Dim text As String = (vals(i) / total).ToString("0%")
                    Dim size As SizeF = g.MeasureString(text, font)
                    Dim cx As Single = outer.X + d / 2 + CSng(Math.Cos(mid) * r)
                    Dim cy As Single = outer.Y + d / 2 + CSng(Math.Sin(mid) * r)
                    ' Pie labels here are always white percentages inside the slice.
                    ' Labels.FontColor and LeaderLineColor are not read, whereas Infragistics uses
                    ' them for its pie labels and their leader lines.
                    g.DrawString(text, font, Brushes.White, cx - size.Width / 2, cy - size.Height / 2)
                End If
                If hits IsNot Nothing Then hits.Add(path) Else path.Dispose()
                start += sweep
            Next
        End Sub

        Private Sub DrawColumns(g As Graphics, plot As Rectangle, data As ChartData, hits As List(Of GraphicsPath))
            Dim stacked As Boolean = m_ChartType = ChartType.StackColumnChart
            Dim n As Integer = data.Labels.Count
            Dim hi As Double = 0, lo As Double = 0
            For r As Integer = 0 To n - 1
                Dim pos As Double = 0, neg As Double = 0
                For Each vals As Double() In data.Values
                    If stacked Then
                        If vals(r) > 0 Then pos += vals(r) Else neg += vals(r)
                    Else
                        pos = Math.Max(pos, vals(r)) : neg = Math.Min(neg, vals(r))
                    End If
                Next
                hi = Math.Max(hi, pos) : lo = Math.Min(lo, neg)
            Next
            ' A round step of about five gridlines over the range.
            Dim raw As Double = (hi - lo) / 5
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stepV As Double = mag * If(raw / mag <= 1, 1, If(raw / mag <= 2, 2, If(raw / mag <= 5, 5, 10)))
            hi = Math.Ceiling(hi / stepV) * stepV : lo = Math.Floor(lo / stepV) * stepV

            Dim font As Font = If(Axis.Y.Labels.Font, Me.Font)
            Dim xFont As Font = If(Axis.X.Labels.Font, Me.Font)
            Dim labelW As Single = 0
            Dim v As Double = lo
            While v <= hi + stepV / 2
                labelW = Math.Max(labelW, g.MeasureString(v.ToString("0.##"), font).Width)
                v += stepV
            End While
            Dim catW As Single = 0
            For Each s As String In data.Labels
                catW = Math.Max(catW, g.MeasureString(s, xFont).Width)
            Next
            Dim left As Single = plot.Left + labelW + 4
            Dim slot As Single = (plot.Right - left) / n
            ' Category labels turn upright when they do not fit side by side.
            Dim upright As Boolean = catW > slot
            Dim bottomH As Single = If(upright, Math.Min(catW, plot.Height / 3.0F), xFont.GetHeight(g)) + 4
            Dim area As New RectangleF(left, plot.Top + font.GetHeight(g) / 2, plot.Right - left, plot.Height - bottomH - font.GetHeight(g) / 2)
            If area.Height < 4 OrElse slot < 1 Then Return
            Dim yOf = Function(value As Double) CSng(area.Bottom - (value - lo) / (hi - lo) * area.Height)

            Using grid As New Pen(Color.Gainsboro), axisPen As New Pen(Color.DimGray),
                  tb As New SolidBrush(If(Axis.Y.Labels.FontColor.IsEmpty, ForeColor, Axis.Y.Labels.FontColor)),
                  xb As New SolidBrush(If(Axis.X.Labels.FontColor.IsEmpty, ForeColor, Axis.X.Labels.FontColor)),
                  right As New StringFormat() With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center},
                  center As New StringFormat() With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter},
                  vertical As New StringFormat() With {.Alignment = StringAlignment.Far, .FormatFlags = StringFormatFlags.NoWrap, .Trimming = StringTrimming.EllipsisCharacter}
                v = lo
                While v <= hi + stepV / 2
                    Dim y As Single = yOf(v)
                    g.DrawLine(grid, area.Left, y, area.Right, y)
                    g.DrawString(v.ToString("0.##"), font, tb, New RectangleF(plot.Left, y - 10, labelW + 2, 20), right)
                    v += stepV
                End While
                g.DrawLine(axisPen, area.Left, area.Top, area.Left, area.Bottom)
                g.DrawLine(axisPen, area.Left, yOf(0), area.Right, yOf(0))

                Dim series As Integer = data.Values.Count
                Dim barW As Single = If(stacked, slot * 0.6F, slot * 0.7F / series)
                For r As Integer = 0 To n - 1
                    Dim x0 As Single = area.Left + r * slot + slot * If(stacked, 0.2F, 0.15F)
                    Dim pos As Double = 0, neg As Double = 0
                    For s As Integer = 0 To series - 1
                        Dim val As Double = data.Values(s)(r)
                        Dim baseV As Double = 0
                        Dim x As Single = x0 + If(stacked, 0, s * barW)
                        If stacked Then
                            If val >= 0 Then baseV = pos : pos += val Else baseV = neg : neg += val
                        End If
                        Dim y1 As Single = yOf(baseV), y2 As Single = yOf(baseV + val)
                        Dim rect As New RectangleF(x, Math.Min(y1, y2), Math.Max(1, barW - 1), Math.Abs(y2 - y1))
                        If rect.Height <= 0 Then Continue For
                        Using b As New SolidBrush(ItemColor(s))
                            g.FillRectangle(b, rect)
                        End Using
                        If hits IsNot Nothing Then
                            Dim path As New GraphicsPath()
                            path.AddRectangle(rect)
                            hits.Add(path)
                        End If
                    Next
                    Dim cell As New RectangleF(area.Left + r * slot, area.Bottom + 2, slot, bottomH)
                    If upright Then
                        ' Turned a quarter to the left, ending just below the axis.
                        Dim h As Single = xFont.GetHeight(g)
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(cell.X + slot / 2, cell.Y)
                        g.RotateTransform(-90)
                        g.DrawString(data.Labels(r), xFont, xb, New RectangleF(-bottomH, -h / 2, bottomH, h + 2), vertical)
                        g.Restore(state)
                    Else
                        g.DrawString(data.Labels(r), xFont, xb, cell, center)
                    End If
                Next
            End Using
        End Sub

    End Class

End Namespace
