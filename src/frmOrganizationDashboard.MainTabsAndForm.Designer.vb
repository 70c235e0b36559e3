Partial Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DoughnutChartAppearance5 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance()
        Dim GradientEffect8 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganizationDashboard))
        '
        'UltraChart5
        '
        Me.UltraChart5.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.X.LineThickness = 1
        Me.UltraChart5.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.X.TickmarkInterval = 0.5R
        Me.UltraChart5.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.X.Visible = False
        Me.UltraChart5.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart5.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.X2.LineThickness = 1
        Me.UltraChart5.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.X2.TickmarkInterval = 0.5R
        Me.UltraChart5.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.X2.Visible = False
        Me.UltraChart5.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart5.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Y.LineThickness = 1
        Me.UltraChart5.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.Y.TickmarkInterval = 0.5R
        Me.UltraChart5.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.Y.Visible = False
        Me.UltraChart5.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart5.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Y2.LineThickness = 1
        Me.UltraChart5.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.Y2.TickmarkInterval = 0.5R
        Me.UltraChart5.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.Y2.Visible = False
        Me.UltraChart5.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart5.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Z.LineThickness = 1
        Me.UltraChart5.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.Z.Visible = False
        Me.UltraChart5.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart5.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart5.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart5.Axis.Z2.LineThickness = 1
        Me.UltraChart5.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart5.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart5.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart5.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart5.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart5.Axis.Z2.Visible = False
        Me.UltraChart5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart5.Border.Color = System.Drawing.Color.White
        Me.UltraChart5.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart5.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.UltraChart5.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.UltraChart5.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        DoughnutChartAppearance5.InnerRadius = 90
        DoughnutChartAppearance5.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.UltraChart5.DoughnutChart = DoughnutChartAppearance5
        Me.UltraChart5.Effects.Effects.Add(GradientEffect8)
        Me.UltraChart5.EmptyChartText = "Data Not Available. "
        Me.UltraChart5.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart5.Legend.BorderColor = System.Drawing.Color.White
        Me.UltraChart5.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart5.Legend.Margins.Bottom = 0
        Me.UltraChart5.Legend.Margins.Left = 80
        Me.UltraChart5.Legend.Margins.Right = 0
        Me.UltraChart5.Legend.Margins.Top = 80
        Me.UltraChart5.Legend.SpanPercentage = 50
        Me.UltraChart5.Legend.Visible = True
        Me.UltraChart5.Location = New System.Drawing.Point(650, 290)
        Me.UltraChart5.Name = "UltraChart5"
        Me.UltraChart5.Size = New System.Drawing.Size(558, 322)
        Me.UltraChart5.TabIndex = 721
        Me.UltraChart5.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart5.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.UltraChart5.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.UltraChart5.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(196, 77)
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(26, 103)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(133, 33)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "Hours"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(18, 53)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(149, 40)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "9999"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(56, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 16)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Timesheet"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(18, 103)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 33)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Count"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(70, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 16)
        Me.Label32.TabIndex = 25
        Me.Label32.Text = "Employee"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(21, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(149, 40)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "9999"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(16, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 33)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "Count"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(21, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(149, 40)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "9999"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(71, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(55, 16)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "Project"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrMonth
        '
        Me.lblCurrMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrMonth.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrMonth.ForeColor = System.Drawing.Color.Orange
        Me.lblCurrMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCurrMonth.Location = New System.Drawing.Point(1183, 45)
        Me.lblCurrMonth.Name = "lblCurrMonth"
        Me.lblCurrMonth.Size = New System.Drawing.Size(112, 30)
        Me.lblCurrMonth.TabIndex = 1141
        Me.lblCurrMonth.Text = "Mar 23"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1190, 623)
        '
        'utcOrgDashboard
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Montserrat"
        Appearance1.FontData.SizeInPoints = 11.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.utcOrgDashboard.ActiveTabAppearance = Appearance1
        Me.utcOrgDashboard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.FontData.Name = "Verdana"
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.utcOrgDashboard.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.utcOrgDashboard.ClientAreaAppearance = Appearance3
        Me.utcOrgDashboard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcOrgDashboard.Controls.Add(Me.utabpagethismonth)
        Me.utcOrgDashboard.Controls.Add(Me.utabpagsummary)
        Me.utcOrgDashboard.Controls.Add(Me.utabpagetoday)
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.utcOrgDashboard.HotTrackAppearance = Appearance4
        Me.utcOrgDashboard.Location = New System.Drawing.Point(0, 82)
        Me.utcOrgDashboard.Name = "utcOrgDashboard"
        Me.utcOrgDashboard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcOrgDashboard.Size = New System.Drawing.Size(1306, 625)
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.utcOrgDashboard.TabHeaderAreaAppearance = Appearance12
        Me.utcOrgDashboard.TabIndex = 62
        Me.utcOrgDashboard.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.VerticalLeftFacingLeft
        Me.utcOrgDashboard.TabPadding = New System.Drawing.Size(10, 10)
        UltraTab3.Key = "tbToday"
        UltraTab3.TabPage = Me.utabpagetoday
        UltraTab3.Text = "Today"
        UltraTab4.Key = "tbThisMonth"
        UltraTab4.TabPage = Me.utabpagethismonth
        UltraTab4.Text = "This Month"
        UltraTab5.Key = "tbSummary"
        UltraTab5.TabPage = Me.utabpagsummary
        UltraTab5.Text = "Summary"
        Me.utcOrgDashboard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.utcOrgDashboard.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.VerticalLeftFacingLeft
        Me.utcOrgDashboard.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'pbRefresh
        '
        Me.pbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbRefresh.BackColor = System.Drawing.Color.Transparent
        Me.pbRefresh.BackgroundImage = CType(resources.GetObject("pbRefresh.BackgroundImage"), System.Drawing.Image)
        Me.pbRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbRefresh.Location = New System.Drawing.Point(1147, 46)
        Me.pbRefresh.Name = "pbRefresh"
        Me.pbRefresh.Size = New System.Drawing.Size(30, 30)
        Me.pbRefresh.TabIndex = 1154
        Me.pbRefresh.TabStop = False
        Me.ttRefresh.SetToolTip(Me.pbRefresh, "refresh")
        '
        'frmOrganizationDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1331, 719)
        Me.Controls.Add(Me.pbRefresh)
        Me.Controls.Add(Me.lblCurrMonth)
        Me.Controls.Add(Me.pbMIS)
        Me.Controls.Add(Me.lblSelectedName)
        Me.Controls.Add(Me.tsOrgMIS)
        Me.Controls.Add(Me.utcOrgDashboard)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOrganizationDashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Organization Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utabpagetoday.ResumeLayout(False)
        Me.utabpagetoday.PerformLayout()
        CType(Me.ucTdyPieChartTask,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ugbSub2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ugbSub2.ResumeLayout(false)
        Me.ugbSub2.PerformLayout
        CType(Me.ugbSub5,System.ComponentModel.ISupportInitialize).EndInit
        Me.ugbSub5.ResumeLayout(false)
        Me.ugbSub5.PerformLayout
        CType(Me.ucTdyPieChartProject,System.ComponentModel.ISupportInitialize).EndInit
        Me.utabpagethismonth.ResumeLayout(false)
        Me.utabpagethismonth.PerformLayout
        CType(Me.ucMnthPieChartTask,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ucMnthPieChartProject,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox9,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox9.ResumeLayout(false)
        Me.UltraGroupBox9.PerformLayout
        CType(Me.UltraGroupBox10,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox10.ResumeLayout(false)
        Me.UltraGroupBox10.PerformLayout
        Me.utabpagsummary.ResumeLayout(false)
        CType(Me.chtTimesheet,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl3.ResumeLayout(false)
        Me.UltraTabPageControl3.PerformLayout
        CType(Me.UltraChart1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox1.ResumeLayout(false)
        Me.UltraGroupBox1.PerformLayout
        CType(Me.UltraGroupBox3,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox3.ResumeLayout(false)
        Me.UltraGroupBox3.PerformLayout
        CType(Me.UltraGroupBox2,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox2.ResumeLayout(false)
        Me.UltraGroupBox2.PerformLayout
        CType(Me.UltraChart2,System.ComponentModel.ISupportInitialize).EndInit
        Me.tsOrgMIS.ResumeLayout(false)
        Me.tsOrgMIS.PerformLayout
        CType(Me.pbMIS,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraChart3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox4,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox4.ResumeLayout(false)
        Me.UltraGroupBox4.PerformLayout
        CType(Me.UltraTabControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabControl1.ResumeLayout(false)
        Me.UltraTabPageControl4.ResumeLayout(false)
        Me.UltraTabPageControl4.PerformLayout
        CType(Me.UltraChart4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox5,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox5.ResumeLayout(false)
        Me.UltraGroupBox5.PerformLayout
        CType(Me.UltraGroupBox6,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox6.ResumeLayout(false)
        Me.UltraGroupBox6.PerformLayout
        CType(Me.UltraGroupBox7,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox7.ResumeLayout(false)
        Me.UltraGroupBox7.PerformLayout
        CType(Me.UltraChart5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.utcOrgDashboard,System.ComponentModel.ISupportInitialize).EndInit
        Me.utcOrgDashboard.ResumeLayout(false)
        CType(Me.pbRefresh,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
