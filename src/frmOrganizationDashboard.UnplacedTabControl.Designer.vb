Partial Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DoughnutChartAppearance55 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect55 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance56 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect56 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement18 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        '
        'UltraChart3
        '
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Y2.LineThickness = 1
        Me.UltraChart3.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.Y2.TickmarkInterval = 0.5
        Me.UltraChart3.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.Y2.Visible = False
        Me.UltraChart3.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart3.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Z.LineThickness = 1
        Me.UltraChart3.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.Z.Visible = False
        Me.UltraChart3.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart3.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Z2.LineThickness = 1
        Me.UltraChart3.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.Z2.Visible = False
        Me.UltraChart3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart3.Border.Color = System.Drawing.Color.White
        Me.UltraChart3.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.UltraChart3.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.UltraChart3.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        DoughnutChartAppearance55.InnerRadius = 90
        DoughnutChartAppearance55.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.UltraChart3.DoughnutChart = DoughnutChartAppearance55
        Me.UltraChart3.Effects.Effects.Add(GradientEffect55)
        Me.UltraChart3.EmptyChartText = "Data Not Available. "
        Me.UltraChart3.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart3.Legend.BorderColor = System.Drawing.Color.White
        Me.UltraChart3.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart3.Legend.Margins.Bottom = 0
        Me.UltraChart3.Legend.Margins.Left = 80
        Me.UltraChart3.Legend.Margins.Right = 0
        Me.UltraChart3.Legend.Margins.Top = 80
        Me.UltraChart3.Legend.SpanPercentage = 50
        Me.UltraChart3.Legend.Visible = True
        Me.UltraChart3.Location = New System.Drawing.Point(56, 279)
        Me.UltraChart3.Name = "UltraChart3"
        Me.UltraChart3.Size = New System.Drawing.Size(558, 322)
        Me.UltraChart3.TabIndex = 769
        Me.UltraChart3.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart3.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.UltraChart3.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(772, 251)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 14)
        Me.Label13.TabIndex = 720
        Me.Label13.Text = "Projects ..."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox4
        '
        Appearance69.BackColor = System.Drawing.Color.White
        Appearance69.BackColor2 = System.Drawing.Color.White
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance69.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance69.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox4.Appearance = Appearance69
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRounded
        Appearance70.BackColor = System.Drawing.Color.White
        Appearance70.BackColor2 = System.Drawing.Color.White
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance70.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance70
        Me.UltraGroupBox4.Controls.Add(Me.Label14)
        Me.UltraGroupBox4.Controls.Add(Me.Label15)
        Me.UltraGroupBox4.Controls.Add(Me.Label16)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(523, 41)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox4.TabIndex = 764
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(18, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 33)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Count"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(70, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 16)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Employee"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(21, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(149, 40)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "9999"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabControl1
        '
        Appearance66.BackColor = System.Drawing.Color.White
        Appearance66.BorderColor = System.Drawing.Color.Transparent
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.FontData.Name = "Montserrat"
        Appearance66.FontData.SizeInPoints = 11.0!
        Appearance66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraTabControl1.ActiveTabAppearance = Appearance66
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance71.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance71.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance71.FontData.Name = "Verdana"
        Appearance71.FontData.SizeInPoints = 11.0!
        Appearance71.ForeColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance71
        Appearance68.BackColor = System.Drawing.Color.White
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance68.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Me.UltraTabControl1.ClientAreaAppearance = Appearance68
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.Label17)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraChart4)
        Me.UltraTabPageControl4.Controls.Add(Me.Label18)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraChart5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1231, 670)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(244, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 14)
        Me.Label17.TabIndex = 768
        Me.Label17.Text = "Task ..."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraChart4
        '
        Me.UltraChart4.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.UltraChart4.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement17.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement17.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart4.Axis.PE = PaintElement17
        Me.UltraChart4.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart4.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.X.LineThickness = 1
        Me.UltraChart4.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.X.TickmarkInterval = 0.5
        Me.UltraChart4.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.X.Visible = False
        Me.UltraChart4.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart4.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.X2.LineThickness = 1
        Me.UltraChart4.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.X2.TickmarkInterval = 0.5
        Me.UltraChart4.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.X2.Visible = False
        Me.UltraChart4.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart4.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Y.LineThickness = 1
        Me.UltraChart4.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.Y.TickmarkInterval = 0.5
        Me.UltraChart4.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.Y.Visible = False
        Me.UltraChart4.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart4.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Y2.LineThickness = 1
        Me.UltraChart4.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.Y2.TickmarkInterval = 0.5
        Me.UltraChart4.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.Y2.Visible = False
        Me.UltraChart4.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart4.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Z.LineThickness = 1
        Me.UltraChart4.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.Z.Visible = False
        Me.UltraChart4.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart4.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart4.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart4.Axis.Z2.LineThickness = 1
        Me.UltraChart4.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart4.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart4.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart4.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart4.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart4.Axis.Z2.Visible = False
        Me.UltraChart4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart4.Border.Color = System.Drawing.Color.White
        Me.UltraChart4.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart4.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.UltraChart4.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.UltraChart4.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        DoughnutChartAppearance56.InnerRadius = 90
        DoughnutChartAppearance56.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.UltraChart4.DoughnutChart = DoughnutChartAppearance56
        Me.UltraChart4.Effects.Effects.Add(GradientEffect56)
        Me.UltraChart4.EmptyChartText = "Data Not Available. "
        Me.UltraChart4.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart4.Legend.BorderColor = System.Drawing.Color.White
        Me.UltraChart4.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart4.Legend.Margins.Bottom = 0
        Me.UltraChart4.Legend.Margins.Left = 80
        Me.UltraChart4.Legend.Margins.Right = 0
        Me.UltraChart4.Legend.Margins.Top = 80
        Me.UltraChart4.Legend.SpanPercentage = 50
        Me.UltraChart4.Legend.Visible = True
        Me.UltraChart4.Location = New System.Drawing.Point(56, 279)
        Me.UltraChart4.Name = "UltraChart4"
        Me.UltraChart4.Size = New System.Drawing.Size(558, 322)
        Me.UltraChart4.TabIndex = 769
        Me.UltraChart4.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart4.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.UltraChart4.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.UltraChart4.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(772, 251)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 14)
        Me.Label18.TabIndex = 720
        Me.Label18.Text = "Projects ..."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox5
        '
        Appearance76.BackColor = System.Drawing.Color.White
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance76.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance76.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox5.Appearance = Appearance76
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRounded
        Appearance72.BackColor = System.Drawing.Color.White
        Appearance72.BackColor2 = System.Drawing.Color.White
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance72.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance72
        Me.UltraGroupBox5.Controls.Add(Me.Label19)
        Me.UltraGroupBox5.Controls.Add(Me.Label20)
        Me.UltraGroupBox5.Controls.Add(Me.Label21)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(286, 41)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox5.TabIndex = 763
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(26, 103)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(133, 33)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Hours"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(18, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(149, 40)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "9999"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(56, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 16)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Timesheet"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox6
        '
        Appearance74.BackColor = System.Drawing.Color.White
        Appearance74.BackColor2 = System.Drawing.Color.White
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance74.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance74.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox6.Appearance = Appearance74
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRounded
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BackColor2 = System.Drawing.Color.White
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance75.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox6.ContentAreaAppearance = Appearance75
        Me.UltraGroupBox6.Controls.Add(Me.Label22)
        Me.UltraGroupBox6.Controls.Add(Me.Label23)
        Me.UltraGroupBox6.Controls.Add(Me.Label24)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(523, 41)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox6.TabIndex = 764
        Me.UltraGroupBox6.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(18, 103)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(155, 33)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Count"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(70, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 16)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Employee"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(21, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(149, 40)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "9999"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox7
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.White
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance73.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance73.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox7.Appearance = Appearance73
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRounded
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BackColor2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance77.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox7.ContentAreaAppearance = Appearance77
        Me.UltraGroupBox7.Controls.Add(Me.Label25)
        Me.UltraGroupBox7.Controls.Add(Me.Label26)
        Me.UltraGroupBox7.Controls.Add(Me.Label27)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(756, 41)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox7.TabIndex = 767
        Me.UltraGroupBox7.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(16, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(155, 33)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Count"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(21, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(149, 40)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "9999"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(71, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 16)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Project"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraChart5
        '
        Me.UltraChart5.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.UltraChart5.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement18.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement18.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart5.Axis.PE = PaintElement18
        Me.UltraChart5.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart5.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
    End Sub

End Class
