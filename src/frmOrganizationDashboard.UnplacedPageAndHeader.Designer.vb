Partial Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim DoughnutChartAppearance7 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect13 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement21 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance8 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect14 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement22 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        '
        'UltraChart1
        '
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.Border.Color = System.Drawing.Color.White
        Me.UltraChart1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        DoughnutChartAppearance7.InnerRadius = 90
        DoughnutChartAppearance7.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.DoughnutChart = DoughnutChartAppearance7
        Me.UltraChart1.Effects.Effects.Add(GradientEffect13)
        Me.UltraChart1.EmptyChartText = "Data Not Available. "
        Me.UltraChart1.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart1.Legend.BorderColor = System.Drawing.Color.White
        Me.UltraChart1.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart1.Legend.Margins.Bottom = 0
        Me.UltraChart1.Legend.Margins.Left = 80
        Me.UltraChart1.Legend.Margins.Right = 0
        Me.UltraChart1.Legend.Margins.Top = 80
        Me.UltraChart1.Legend.SpanPercentage = 50
        Me.UltraChart1.Legend.Visible = True
        Me.UltraChart1.Location = New System.Drawing.Point(56, 279)
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.Size = New System.Drawing.Size(558, 322)
        Me.UltraChart1.TabIndex = 769
        Me.UltraChart1.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart1.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(772, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 14)
        Me.Label7.TabIndex = 720
        Me.Label7.Text = "Projects ..."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox1
        '
        Appearance100.BackColor = System.Drawing.Color.White
        Appearance100.BackColor2 = System.Drawing.Color.White
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance100.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance100.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox1.Appearance = Appearance100
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance101.BackColor = System.Drawing.Color.White
        Appearance101.BackColor2 = System.Drawing.Color.White
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance101.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance101
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(286, 41)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox1.TabIndex = 763
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(26, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 33)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Hours"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 40)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "9999"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(56, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Timesheet"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox3
        '
        Appearance102.BackColor = System.Drawing.Color.White
        Appearance102.BackColor2 = System.Drawing.Color.White
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance102.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance102.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox3.Appearance = Appearance102
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.White
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance103.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance103
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Controls.Add(Me.Label10)
        Me.UltraGroupBox3.Controls.Add(Me.Label11)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(523, 41)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox3.TabIndex = 764
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(18, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 33)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Count"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(70, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Employee"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(21, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(149, 40)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "9999"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox2
        '
        Appearance104.BackColor = System.Drawing.Color.White
        Appearance104.BackColor2 = System.Drawing.Color.White
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance104.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance104.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance104
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance105.BackColor = System.Drawing.Color.White
        Appearance105.BackColor2 = System.Drawing.Color.White
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance105.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance105
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(756, 41)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox2.TabIndex = 767
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(16, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 33)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Count"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(21, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 40)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "9999"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(71, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 16)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Project"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraChart2
        '
        Me.UltraChart2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.UltraChart2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement21.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement21.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart2.Axis.PE = PaintElement21
        Me.UltraChart2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.LineThickness = 1
        Me.UltraChart2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.X.TickmarkInterval = 0.5
        Me.UltraChart2.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X.Visible = False
        Me.UltraChart2.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.LineThickness = 1
        Me.UltraChart2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.X2.TickmarkInterval = 0.5
        Me.UltraChart2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X2.Visible = False
        Me.UltraChart2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.LineThickness = 1
        Me.UltraChart2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y.TickmarkInterval = 0.5
        Me.UltraChart2.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y.Visible = False
        Me.UltraChart2.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.LineThickness = 1
        Me.UltraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y2.TickmarkInterval = 0.5
        Me.UltraChart2.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y2.Visible = False
        Me.UltraChart2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.LineThickness = 1
        Me.UltraChart2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z.Visible = False
        Me.UltraChart2.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.LineThickness = 1
        Me.UltraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z2.Visible = False
        Me.UltraChart2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart2.Border.Color = System.Drawing.Color.White
        Me.UltraChart2.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.UltraChart2.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.UltraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        DoughnutChartAppearance8.InnerRadius = 90
        DoughnutChartAppearance8.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.UltraChart2.DoughnutChart = DoughnutChartAppearance8
        Me.UltraChart2.Effects.Effects.Add(GradientEffect14)
        Me.UltraChart2.EmptyChartText = "Data Not Available. "
        Me.UltraChart2.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart2.Legend.BorderColor = System.Drawing.Color.White
        Me.UltraChart2.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart2.Legend.Margins.Bottom = 0
        Me.UltraChart2.Legend.Margins.Left = 80
        Me.UltraChart2.Legend.Margins.Right = 0
        Me.UltraChart2.Legend.Margins.Top = 80
        Me.UltraChart2.Legend.SpanPercentage = 50
        Me.UltraChart2.Legend.Visible = True
        Me.UltraChart2.Location = New System.Drawing.Point(650, 290)
        Me.UltraChart2.Name = "UltraChart2"
        Me.UltraChart2.Size = New System.Drawing.Size(558, 322)
        Me.UltraChart2.TabIndex = 721
        Me.UltraChart2.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart2.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.UltraChart2.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'tsOrgMIS
        '
        Me.tsOrgMIS.BackColor = System.Drawing.Color.White
        Me.tsOrgMIS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsOrgMIS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOrgMIS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrgMIS.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOrgMIS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsptitle})
        Me.tsOrgMIS.Location = New System.Drawing.Point(0, 0)
        Me.tsOrgMIS.Name = "tsOrgMIS"
        Me.tsOrgMIS.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOrgMIS.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOrgMIS.Size = New System.Drawing.Size(1331, 36)
        Me.tsOrgMIS.TabIndex = 63
        Me.tsOrgMIS.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(29, 23)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(192, 24)
        Me.tsptitle.Text = "Organization Dashboard"
        '
        'pbMIS
        '
        Me.pbMIS.BackColor = System.Drawing.Color.Transparent
        Me.pbMIS.BackgroundImage = My.Resources.Resources.TT_dashboard_2023a
        Me.pbMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMIS.Location = New System.Drawing.Point(125, 46)
        Me.pbMIS.Name = "pbMIS"
        Me.pbMIS.Size = New System.Drawing.Size(30, 30)
        Me.pbMIS.TabIndex = 1140
        Me.pbMIS.TabStop = False
        '
        'lblSelectedName
        '
        Me.lblSelectedName.AutoSize = True
        Me.lblSelectedName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedName.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSelectedName.Location = New System.Drawing.Point(161, 52)
        Me.lblSelectedName.Name = "lblSelectedName"
        Me.lblSelectedName.Size = New System.Drawing.Size(171, 19)
        Me.lblSelectedName.TabIndex = 1139
        Me.lblSelectedName.Text = "This Month Summary"
        Me.lblSelectedName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(244, 251)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 14)
        Me.Label12.TabIndex = 768
        Me.Label12.Text = "Task ..."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraChart3
        '
        Me.UltraChart3.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.UltraChart3.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement22.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement22.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart3.Axis.PE = PaintElement22
        Me.UltraChart3.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart3.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.X.LineThickness = 1
        Me.UltraChart3.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.X.TickmarkInterval = 0.5
        Me.UltraChart3.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.X.Visible = False
        Me.UltraChart3.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart3.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.X2.LineThickness = 1
        Me.UltraChart3.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.X2.TickmarkInterval = 0.5
        Me.UltraChart3.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.X2.Visible = False
        Me.UltraChart3.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart3.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart3.Axis.Y.LineThickness = 1
        Me.UltraChart3.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart3.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart3.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart3.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart3.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart3.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart3.Axis.Y.TickmarkInterval = 0.5
        Me.UltraChart3.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart3.Axis.Y.Visible = False
        Me.UltraChart3.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart3.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart3.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart3.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart3.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near

    End Sub
End Class
