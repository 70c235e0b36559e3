Partial Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DoughnutChartAppearance4 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect4 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PE1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PE2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        '
        'ucMnthPieChartProject
        '
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z2.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Z2.Visible = False
        Me.ucMnthPieChartProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucMnthPieChartProject.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.SkinMorpher
        DoughnutChartAppearance4.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        DoughnutChartAppearance4.RadiusFactor = 80
        Me.ucMnthPieChartProject.DoughnutChart = DoughnutChartAppearance4
        Me.ucMnthPieChartProject.Effects.Effects.Add(GradientEffect4)
        Me.ucMnthPieChartProject.EmptyChartText = "Data Not Available. "
        Me.ucMnthPieChartProject.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucMnthPieChartProject.Legend.BorderColor = System.Drawing.Color.White
        Me.ucMnthPieChartProject.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartProject.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucMnthPieChartProject.Legend.Margins.Bottom = 0
        Me.ucMnthPieChartProject.Legend.Margins.Left = 40
        Me.ucMnthPieChartProject.Legend.Margins.Right = 0
        Me.ucMnthPieChartProject.Legend.Margins.Top = 40
        Me.ucMnthPieChartProject.Legend.MoreIndicatorText = "..."
        Me.ucMnthPieChartProject.Legend.SpanPercentage = 40
        Me.ucMnthPieChartProject.Legend.Visible = True
        Me.ucMnthPieChartProject.Location = New System.Drawing.Point(607, 216)
        Me.ucMnthPieChartProject.Name = "ucMnthPieChartProject"
        Me.ucMnthPieChartProject.Size = New System.Drawing.Size(487, 341)
        Me.ucMnthPieChartProject.TabIndex = 772
        Me.ucMnthPieChartProject.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartProject.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucMnthPieChartProject.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'UltraGroupBox9
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox9.Appearance = Appearance13
        Me.UltraGroupBox9.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded2
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox9.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthEmployeeHours)
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthEmployee)
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthEmployeeCount)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(427, 25)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(159, 139)
        Me.UltraGroupBox9.TabIndex = 769
        Me.UltraGroupBox9.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblMnthEmployeeHours
        '
        Me.lblMnthEmployeeHours.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthEmployeeHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthEmployeeHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthEmployeeHours.Location = New System.Drawing.Point(7, 93)
        Me.lblMnthEmployeeHours.Name = "lblMnthEmployeeHours"
        Me.lblMnthEmployeeHours.Size = New System.Drawing.Size(143, 33)
        Me.lblMnthEmployeeHours.TabIndex = 27
        Me.lblMnthEmployeeHours.Text = "Count"
        Me.lblMnthEmployeeHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthEmployee
        '
        Me.lblMnthEmployee.AutoSize = True
        Me.lblMnthEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthEmployee.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMnthEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblMnthEmployee.Location = New System.Drawing.Point(38, 28)
        Me.lblMnthEmployee.Name = "lblMnthEmployee"
        Me.lblMnthEmployee.Size = New System.Drawing.Size(77, 16)
        Me.lblMnthEmployee.TabIndex = 25
        Me.lblMnthEmployee.Text = "Employees"
        Me.lblMnthEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthEmployeeCount
        '
        Me.lblMnthEmployeeCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthEmployeeCount.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthEmployeeCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthEmployeeCount.Location = New System.Drawing.Point(5, 53)
        Me.lblMnthEmployeeCount.Name = "lblMnthEmployeeCount"
        Me.lblMnthEmployeeCount.Size = New System.Drawing.Size(149, 40)
        Me.lblMnthEmployeeCount.TabIndex = 26
        Me.lblMnthEmployeeCount.Text = "9999"
        Me.lblMnthEmployeeCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox10
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox10.Appearance = Appearance15
        Me.UltraGroupBox10.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded2
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox10.ContentAreaAppearance = Appearance16
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProjectHours)
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProjectCount)
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProject)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(604, 25)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(159, 139)
        Me.UltraGroupBox10.TabIndex = 770
        Me.UltraGroupBox10.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblMnthProjectHours
        '
        Me.lblMnthProjectHours.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthProjectHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthProjectHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthProjectHours.Location = New System.Drawing.Point(9, 93)
        Me.lblMnthProjectHours.Name = "lblMnthProjectHours"
        Me.lblMnthProjectHours.Size = New System.Drawing.Size(143, 33)
        Me.lblMnthProjectHours.TabIndex = 43
        Me.lblMnthProjectHours.Text = "Count"
        Me.lblMnthProjectHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthProjectCount
        '
        Me.lblMnthProjectCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthProjectCount.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthProjectCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthProjectCount.Location = New System.Drawing.Point(5, 53)
        Me.lblMnthProjectCount.Name = "lblMnthProjectCount"
        Me.lblMnthProjectCount.Size = New System.Drawing.Size(149, 40)
        Me.lblMnthProjectCount.TabIndex = 42
        Me.lblMnthProjectCount.Text = "9999"
        Me.lblMnthProjectCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthProject
        '
        Me.lblMnthProject.AutoSize = True
        Me.lblMnthProject.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthProject.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMnthProject.ForeColor = System.Drawing.Color.Black
        Me.lblMnthProject.Location = New System.Drawing.Point(54, 28)
        Me.lblMnthProject.Name = "lblMnthProject"
        Me.lblMnthProject.Size = New System.Drawing.Size(62, 16)
        Me.lblMnthProject.TabIndex = 41
        Me.lblMnthProject.Text = "Projects"
        Me.lblMnthProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utabpagsummary
        '
        Me.utabpagsummary.Controls.Add(Me.chtTimesheet)
        Me.utabpagsummary.Location = New System.Drawing.Point(-10000, -10000)
        Me.utabpagsummary.Name = "utabpagsummary"
        Me.utabpagsummary.Size = New System.Drawing.Size(1190, 623)
        '
        'chtTimesheet
        '
        Me.chtTimesheet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chtTimesheet.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PE1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PE1.Fill = System.Drawing.Color.White
        PE1.Stroke = System.Drawing.Color.White
        Me.chtTimesheet.Axis.PE = PE1
        Me.chtTimesheet.Axis.X.Extent = 20
        Me.chtTimesheet.Axis.X.Labels.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Axis.X.Labels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtTimesheet.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtTimesheet.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X.Labels.Visible = False
        Me.chtTimesheet.Axis.X.LineColor = System.Drawing.Color.DarkGray
        Me.chtTimesheet.Axis.X.LineThickness = 1
        Me.chtTimesheet.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.X.MajorGridLines.Visible = False
        Me.chtTimesheet.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.X.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.X.Visible = True
        Me.chtTimesheet.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtTimesheet.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtTimesheet.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.X2.LineThickness = 1
        Me.chtTimesheet.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.X2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.X2.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.X2.Visible = False
        Me.chtTimesheet.Axis.Y.Extent = 40
        Me.chtTimesheet.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Axis.Y.Labels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtTimesheet.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtTimesheet.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtTimesheet.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtTimesheet.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y.LineColor = System.Drawing.Color.DarkGray
        Me.chtTimesheet.Axis.Y.LineThickness = 1
        Me.chtTimesheet.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Y.MajorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Y.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y.RangeMin = 10.0R
        Me.chtTimesheet.Axis.Y.TickmarkInterval = 40.0R
        Me.chtTimesheet.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Custom
        Me.chtTimesheet.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Y.Visible = True
        Me.chtTimesheet.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtTimesheet.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtTimesheet.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Y2.LineThickness = 1
        Me.chtTimesheet.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Y2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Y2.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y2.TickmarkInterval = 40.0R
        Me.chtTimesheet.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Y2.Visible = False
        Me.chtTimesheet.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.Z.Labels.ItemFormatString = ""
        Me.chtTimesheet.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z.LineThickness = 1
        Me.chtTimesheet.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Z.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Z.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Z.Visible = False
        Me.chtTimesheet.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.Z2.Labels.ItemFormatString = ""
        Me.chtTimesheet.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z2.LineThickness = 1
        Me.chtTimesheet.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtTimesheet.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Z2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtTimesheet.Axis.Z2.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Z2.Visible = False
        Me.chtTimesheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chtTimesheet.Border.Color = System.Drawing.Color.Empty
        Me.chtTimesheet.Border.Thickness = 0
        Me.chtTimesheet.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chtTimesheet.ColorModel.ColorBegin = System.Drawing.Color.White
        Me.chtTimesheet.ColorModel.ColorEnd = System.Drawing.Color.White
        Me.chtTimesheet.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        Me.chtTimesheet.ColorModel.Skin.ApplyRowWise = False
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PaintElement1.Stroke = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PE2.StrokeWidth = 0
        PE2.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Estiletto
        Me.chtTimesheet.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement1, PE2})
        Me.chtTimesheet.Legend.BackgroundColor = System.Drawing.Color.Transparent
        Me.chtTimesheet.Legend.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.chtTimesheet.Legend.BorderThickness = 0
        Me.chtTimesheet.Legend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Legend.FontColor = System.Drawing.Color.DarkGray
        Me.chtTimesheet.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
        Me.chtTimesheet.Legend.Margins.Left = 600
        Me.chtTimesheet.Legend.Margins.Top = 10
        Me.chtTimesheet.Legend.MoreIndicatorText = "& more"
        Me.chtTimesheet.Legend.SpanPercentage = 10
        Me.chtTimesheet.Legend.Visible = True
        Me.chtTimesheet.Location = New System.Drawing.Point(27, 16)
        Me.chtTimesheet.Name = "chtTimesheet"
        Me.chtTimesheet.Size = New System.Drawing.Size(1124, 578)
        Me.chtTimesheet.TabIndex = 766
        Me.chtTimesheet.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove
        Me.chtTimesheet.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.Label8)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraChart1)
        Me.UltraTabPageControl3.Controls.Add(Me.Label7)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraChart2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1231, 692)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(244, 251)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 768
        Me.Label8.Text = "Task ..."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraChart1
        '
        Me.UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.StackColumnChart
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = PaintElement2
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X.TickmarkInterval = 0.5R
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = False
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkInterval = 0.5R
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.TickmarkInterval = 0.5R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = False
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 0.5R
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = False
    End Sub

End Class
