Partial Class frmMyDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PieChartAppearance2 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PieChartAppearance3 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect3 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PieChartAppearance4 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect4 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement8 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyDashboard))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.utabpagetoday = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblTdyPieChartTask = New System.Windows.Forms.Label
        Me.ucTdyPieChartTask = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblTdyPieChartProject = New System.Windows.Forms.Label
        Me.ugbSub2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTdyHours = New System.Windows.Forms.Label
        Me.lblTdyTotal = New System.Windows.Forms.Label
        Me.lblTdySumHours = New System.Windows.Forms.Label
        Me.ugbSub5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTdyProjectHours = New System.Windows.Forms.Label
        Me.lblTdyProjectCount = New System.Windows.Forms.Label
        Me.lblTdyProject = New System.Windows.Forms.Label
        Me.ucTdyPieChartProject = New Infragistics.Win.UltraWinChart.UltraChart
        Me.utabpagethismonth = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblMnthPieChartTask = New System.Windows.Forms.Label
        Me.ucMnthPieChartTask = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblMnthPieChartProject = New System.Windows.Forms.Label
        Me.ucMnthPieChartProject = New Infragistics.Win.UltraWinChart.UltraChart
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMnthHours = New System.Windows.Forms.Label
        Me.lblMnthTotal = New System.Windows.Forms.Label
        Me.lblMnthSumHours = New System.Windows.Forms.Label
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMnthProjectHours = New System.Windows.Forms.Label
        Me.lblMnthProjectCount = New System.Windows.Forms.Label
        Me.lblMnthProject = New System.Windows.Forms.Label
        Me.utabpagsummary = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chtTimesheet = New Infragistics.Win.UltraWinChart.UltraChart
        Me.tsOrgMIS = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.pbRefresh = New System.Windows.Forms.PictureBox
        Me.lblCurrMonth = New System.Windows.Forms.Label
        Me.pbMIS = New System.Windows.Forms.PictureBox
        Me.lblSelectedName = New System.Windows.Forms.Label
        Me.utcMyDashboard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lblUserName = New System.Windows.Forms.Label
        Me.utabpagetoday.SuspendLayout()
        CType(Me.ucTdyPieChartTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbSub2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub2.SuspendLayout()
        CType(Me.ugbSub5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub5.SuspendLayout()
        CType(Me.ucTdyPieChartProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utabpagethismonth.SuspendLayout()
        CType(Me.ucMnthPieChartTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucMnthPieChartProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        Me.utabpagsummary.SuspendLayout()
        CType(Me.chtTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsOrgMIS.SuspendLayout()
        CType(Me.pbRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcMyDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcMyDashboard.SuspendLayout()
        Me.SuspendLayout()
        '
        'utabpagetoday
        '
        Me.utabpagetoday.Controls.Add(Me.lblTdyPieChartTask)
        Me.utabpagetoday.Controls.Add(Me.ucTdyPieChartTask)
        Me.utabpagetoday.Controls.Add(Me.lblTdyPieChartProject)
        Me.utabpagetoday.Controls.Add(Me.ugbSub2)
        Me.utabpagetoday.Controls.Add(Me.ugbSub5)
        Me.utabpagetoday.Controls.Add(Me.ucTdyPieChartProject)
        Me.utabpagetoday.Location = New System.Drawing.Point(115, 1)
        Me.utabpagetoday.Name = "utabpagetoday"
        Me.utabpagetoday.Size = New System.Drawing.Size(1190, 623)
        '
        'lblTdyPieChartTask
        '
        Me.lblTdyPieChartTask.AutoSize = True
        Me.lblTdyPieChartTask.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyPieChartTask.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTdyPieChartTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyPieChartTask.Location = New System.Drawing.Point(124, 221)
        Me.lblTdyPieChartTask.Name = "lblTdyPieChartTask"
        Me.lblTdyPieChartTask.Size = New System.Drawing.Size(38, 14)
        Me.lblTdyPieChartTask.TabIndex = 768
        Me.lblTdyPieChartTask.Text = "Task"
        Me.lblTdyPieChartTask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucTdyPieChartTask
        '
        Me.ucTdyPieChartTask.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucTdyPieChartTask.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucTdyPieChartTask.Axis.PE = PaintElement1
        Me.ucTdyPieChartTask.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTdyPieChartTask.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.X.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.X.TickmarkInterval = 0.5
        Me.ucTdyPieChartTask.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.X.Visible = False
        Me.ucTdyPieChartTask.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.X2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartTask.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.X2.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.X2.TickmarkInterval = 0.5
        Me.ucTdyPieChartTask.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.X2.Visible = False
        Me.ucTdyPieChartTask.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucTdyPieChartTask.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Y.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Y.TickmarkInterval = 0.5
        Me.ucTdyPieChartTask.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.Y.Visible = False
        Me.ucTdyPieChartTask.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartTask.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Y2.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Y2.TickmarkInterval = 0.5
        Me.ucTdyPieChartTask.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.Y2.Visible = False
        Me.ucTdyPieChartTask.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTdyPieChartTask.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Z.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.Z.Visible = False
        Me.ucTdyPieChartTask.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartTask.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartTask.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartTask.Axis.Z2.LineThickness = 1
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.Z2.Visible = False
        Me.ucTdyPieChartTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucTdyPieChartTask.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucTdyPieChartTask.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucTdyPieChartTask.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        PieChartAppearance1.InnerRadius = 60
        PieChartAppearance1.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        PieChartAppearance1.RadiusFactor = 80
        Me.ucTdyPieChartTask.DoughnutChart = PieChartAppearance1
        Me.ucTdyPieChartTask.Effects.Effects.Add(GradientEffect1)
        Me.ucTdyPieChartTask.EmptyChartText = ""
        Me.ucTdyPieChartTask.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucTdyPieChartTask.Legend.BorderColor = System.Drawing.Color.White
        Me.ucTdyPieChartTask.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTdyPieChartTask.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucTdyPieChartTask.Legend.Margins.Bottom = 0
        Me.ucTdyPieChartTask.Legend.Margins.Left = 40
        Me.ucTdyPieChartTask.Legend.Margins.Right = 0
        Me.ucTdyPieChartTask.Legend.Margins.Top = 40
        Me.ucTdyPieChartTask.Legend.SpanPercentage = 40
        Me.ucTdyPieChartTask.Legend.Visible = True
        Me.ucTdyPieChartTask.Location = New System.Drawing.Point(112, 227)
        Me.ucTdyPieChartTask.Name = "ucTdyPieChartTask"
        Me.ucTdyPieChartTask.Size = New System.Drawing.Size(487, 341)
        Me.ucTdyPieChartTask.TabIndex = 769
        Me.ucTdyPieChartTask.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTdyPieChartTask.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucTdyPieChartTask.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'lblTdyPieChartProject
        '
        Me.lblTdyPieChartProject.AutoSize = True
        Me.lblTdyPieChartProject.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyPieChartProject.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTdyPieChartProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyPieChartProject.Location = New System.Drawing.Point(636, 220)
        Me.lblTdyPieChartProject.Name = "lblTdyPieChartProject"
        Me.lblTdyPieChartProject.Size = New System.Drawing.Size(62, 14)
        Me.lblTdyPieChartProject.TabIndex = 720
        Me.lblTdyPieChartProject.Text = "Projects"
        Me.lblTdyPieChartProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub2
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub2.Appearance = Appearance2
        Me.ugbSub2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub2.ContentAreaAppearance = Appearance3
        Me.ugbSub2.Controls.Add(Me.lblTdyHours)
        Me.ugbSub2.Controls.Add(Me.lblTdyTotal)
        Me.ugbSub2.Controls.Add(Me.lblTdySumHours)
        Me.ugbSub2.Location = New System.Drawing.Point(441, 41)
        Me.ugbSub2.Name = "ugbSub2"
        Me.ugbSub2.Size = New System.Drawing.Size(159, 139)
        Me.ugbSub2.TabIndex = 764
        Me.ugbSub2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Enhanced
        '
        'lblTdyHours
        '
        Me.lblTdyHours.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyHours.Location = New System.Drawing.Point(6, 93)
        Me.lblTdyHours.Name = "lblTdyHours"
        Me.lblTdyHours.Size = New System.Drawing.Size(148, 33)
        Me.lblTdyHours.TabIndex = 27
        Me.lblTdyHours.Text = "Hours"
        Me.lblTdyHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdyTotal
        '
        Me.lblTdyTotal.AutoSize = True
        Me.lblTdyTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyTotal.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblTdyTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTdyTotal.Location = New System.Drawing.Point(57, 20)
        Me.lblTdyTotal.Name = "lblTdyTotal"
        Me.lblTdyTotal.Size = New System.Drawing.Size(41, 16)
        Me.lblTdyTotal.TabIndex = 25
        Me.lblTdyTotal.Text = "Total"
        Me.lblTdyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdySumHours
        '
        Me.lblTdySumHours.BackColor = System.Drawing.Color.Transparent
        Me.lblTdySumHours.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdySumHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdySumHours.Location = New System.Drawing.Point(5, 49)
        Me.lblTdySumHours.Name = "lblTdySumHours"
        Me.lblTdySumHours.Size = New System.Drawing.Size(149, 40)
        Me.lblTdySumHours.TabIndex = 26
        Me.lblTdySumHours.Text = "9999"
        Me.lblTdySumHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub5
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub5.Appearance = Appearance4
        Me.ugbSub5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub5.ContentAreaAppearance = Appearance5
        Me.ugbSub5.Controls.Add(Me.lblTdyProjectHours)
        Me.ugbSub5.Controls.Add(Me.lblTdyProjectCount)
        Me.ugbSub5.Controls.Add(Me.lblTdyProject)
        Me.ugbSub5.Location = New System.Drawing.Point(619, 41)
        Me.ugbSub5.Name = "ugbSub5"
        Me.ugbSub5.Size = New System.Drawing.Size(159, 139)
        Me.ugbSub5.TabIndex = 767
        Me.ugbSub5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Enhanced
        '
        'lblTdyProjectHours
        '
        Me.lblTdyProjectHours.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyProjectHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyProjectHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyProjectHours.Location = New System.Drawing.Point(4, 93)
        Me.lblTdyProjectHours.Name = "lblTdyProjectHours"
        Me.lblTdyProjectHours.Size = New System.Drawing.Size(155, 33)
        Me.lblTdyProjectHours.TabIndex = 43
        Me.lblTdyProjectHours.Text = "10 Hours"
        Me.lblTdyProjectHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdyProjectCount
        '
        Me.lblTdyProjectCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyProjectCount.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyProjectCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyProjectCount.Location = New System.Drawing.Point(4, 49)
        Me.lblTdyProjectCount.Name = "lblTdyProjectCount"
        Me.lblTdyProjectCount.Size = New System.Drawing.Size(150, 40)
        Me.lblTdyProjectCount.TabIndex = 42
        Me.lblTdyProjectCount.Text = "9999"
        Me.lblTdyProjectCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdyProject
        '
        Me.lblTdyProject.AutoSize = True
        Me.lblTdyProject.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyProject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyProject.ForeColor = System.Drawing.Color.Black
        Me.lblTdyProject.Location = New System.Drawing.Point(51, 20)
        Me.lblTdyProject.Name = "lblTdyProject"
        Me.lblTdyProject.Size = New System.Drawing.Size(62, 16)
        Me.lblTdyProject.TabIndex = 41
        Me.lblTdyProject.Text = "Projects"
        Me.lblTdyProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucTdyPieChartProject
        '
        Me.ucTdyPieChartProject.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucTdyPieChartProject.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucTdyPieChartProject.Axis.PE = PaintElement2
        Me.ucTdyPieChartProject.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTdyPieChartProject.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.X.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.X.TickmarkInterval = 0.5
        Me.ucTdyPieChartProject.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.X.Visible = False
        Me.ucTdyPieChartProject.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.X2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartProject.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.X2.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.X2.TickmarkInterval = 0.5
        Me.ucTdyPieChartProject.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.X2.Visible = False
        Me.ucTdyPieChartProject.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucTdyPieChartProject.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Y.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.Y.TickmarkInterval = 0.5
        Me.ucTdyPieChartProject.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.Y.Visible = False
        Me.ucTdyPieChartProject.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartProject.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Y2.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Y2.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Y2.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.Y2.TickmarkInterval = 0.5
        Me.ucTdyPieChartProject.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.Y2.Visible = False
        Me.ucTdyPieChartProject.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTdyPieChartProject.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Z.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Z.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Z.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.Z.Visible = False
        Me.ucTdyPieChartProject.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucTdyPieChartProject.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucTdyPieChartProject.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTdyPieChartProject.Axis.Z2.LineThickness = 1
        Me.ucTdyPieChartProject.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Z2.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTdyPieChartProject.Axis.Z2.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartProject.Axis.Z2.Visible = False
        Me.ucTdyPieChartProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucTdyPieChartProject.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucTdyPieChartProject.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucTdyPieChartProject.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        PieChartAppearance2.InnerRadius = 60
        PieChartAppearance2.Labels.FontColor = System.Drawing.Color.DimGray
        PieChartAppearance2.Labels.LeaderLineColor = System.Drawing.Color.Gray
        PieChartAppearance2.RadiusFactor = 80
        Me.ucTdyPieChartProject.DoughnutChart = PieChartAppearance2
        Me.ucTdyPieChartProject.Effects.Effects.Add(GradientEffect2)
        Me.ucTdyPieChartProject.EmptyChartText = ""
        Me.ucTdyPieChartProject.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucTdyPieChartProject.Legend.BorderColor = System.Drawing.Color.White
        Me.ucTdyPieChartProject.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTdyPieChartProject.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucTdyPieChartProject.Legend.Margins.Bottom = 0
        Me.ucTdyPieChartProject.Legend.Margins.Left = 40
        Me.ucTdyPieChartProject.Legend.Margins.Right = 0
        Me.ucTdyPieChartProject.Legend.Margins.Top = 40
        Me.ucTdyPieChartProject.Legend.SpanPercentage = 40
        Me.ucTdyPieChartProject.Legend.Visible = True
        Me.ucTdyPieChartProject.Location = New System.Drawing.Point(620, 225)
        Me.ucTdyPieChartProject.Name = "ucTdyPieChartProject"
        Me.ucTdyPieChartProject.Size = New System.Drawing.Size(487, 341)
        Me.ucTdyPieChartProject.TabIndex = 721
        Me.ucTdyPieChartProject.Tag = "0"
        Me.ucTdyPieChartProject.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTdyPieChartProject.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucTdyPieChartProject.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartProject.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'utabpagethismonth
        '
        Me.utabpagethismonth.AutoScroll = True
        Me.utabpagethismonth.Controls.Add(Me.lblMnthPieChartTask)
        Me.utabpagethismonth.Controls.Add(Me.ucMnthPieChartTask)
        Me.utabpagethismonth.Controls.Add(Me.lblMnthPieChartProject)
        Me.utabpagethismonth.Controls.Add(Me.ucMnthPieChartProject)
        Me.utabpagethismonth.Controls.Add(Me.UltraGroupBox9)
        Me.utabpagethismonth.Controls.Add(Me.UltraGroupBox10)
        Me.utabpagethismonth.Location = New System.Drawing.Point(-10000, -10000)
        Me.utabpagethismonth.Name = "utabpagethismonth"
        Me.utabpagethismonth.Size = New System.Drawing.Size(1190, 623)
        '
        'lblMnthPieChartTask
        '
        Me.lblMnthPieChartTask.AutoSize = True
        Me.lblMnthPieChartTask.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthPieChartTask.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthPieChartTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthPieChartTask.Location = New System.Drawing.Point(121, 208)
        Me.lblMnthPieChartTask.Name = "lblMnthPieChartTask"
        Me.lblMnthPieChartTask.Size = New System.Drawing.Size(38, 14)
        Me.lblMnthPieChartTask.TabIndex = 773
        Me.lblMnthPieChartTask.Text = "Task"
        Me.lblMnthPieChartTask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucMnthPieChartTask
        '
        Me.ucMnthPieChartTask.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucMnthPieChartTask.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucMnthPieChartTask.Axis.PE = PaintElement3
        Me.ucMnthPieChartTask.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartTask.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.X.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.X.Visible = False
        Me.ucMnthPieChartTask.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.X2.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.X2.Visible = False
        Me.ucMnthPieChartTask.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucMnthPieChartTask.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Y.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Y.Visible = False
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Y2.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Y2.Visible = False
        Me.ucMnthPieChartTask.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartTask.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Z.Visible = False
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Z2.Visible = False
        Me.ucMnthPieChartTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucMnthPieChartTask.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucMnthPieChartTask.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucMnthPieChartTask.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        PieChartAppearance3.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        PieChartAppearance3.RadiusFactor = 80
        Me.ucMnthPieChartTask.DoughnutChart = PieChartAppearance3
        Me.ucMnthPieChartTask.Effects.Effects.Add(GradientEffect3)
        Me.ucMnthPieChartTask.EmptyChartText = "Data Not Available. "
        Me.ucMnthPieChartTask.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucMnthPieChartTask.Legend.BorderColor = System.Drawing.Color.White
        Me.ucMnthPieChartTask.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartTask.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucMnthPieChartTask.Legend.Margins.Bottom = 0
        Me.ucMnthPieChartTask.Legend.Margins.Left = 40
        Me.ucMnthPieChartTask.Legend.Margins.Right = 0
        Me.ucMnthPieChartTask.Legend.Margins.Top = 40
        Me.ucMnthPieChartTask.Legend.MoreIndicatorText = "..."
        Me.ucMnthPieChartTask.Legend.SpanPercentage = 40
        Me.ucMnthPieChartTask.Legend.Visible = True
        Me.ucMnthPieChartTask.Location = New System.Drawing.Point(101, 216)
        Me.ucMnthPieChartTask.Name = "ucMnthPieChartTask"
        Me.ucMnthPieChartTask.Size = New System.Drawing.Size(487, 341)
        Me.ucMnthPieChartTask.TabIndex = 774
        Me.ucMnthPieChartTask.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartTask.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucMnthPieChartTask.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'lblMnthPieChartProject
        '
        Me.lblMnthPieChartProject.AutoSize = True
        Me.lblMnthPieChartProject.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthPieChartProject.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthPieChartProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthPieChartProject.Location = New System.Drawing.Point(623, 208)
        Me.lblMnthPieChartProject.Name = "lblMnthPieChartProject"
        Me.lblMnthPieChartProject.Size = New System.Drawing.Size(62, 14)
        Me.lblMnthPieChartProject.TabIndex = 771
        Me.lblMnthPieChartProject.Text = "Projects"
        Me.lblMnthPieChartProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucMnthPieChartProject
        '
        Me.ucMnthPieChartProject.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucMnthPieChartProject.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucMnthPieChartProject.Axis.PE = PaintElement4
        Me.ucMnthPieChartProject.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartProject.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.X.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.X.Visible = False
        Me.ucMnthPieChartProject.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartProject.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X2.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.X2.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.X2.Visible = False
        Me.ucMnthPieChartProject.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucMnthPieChartProject.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Y.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Y.Visible = False
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y2.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Y2.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Y2.Visible = False
        Me.ucMnthPieChartProject.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartProject.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Z.Visible = False
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z2.Labels.ItemFormatString = ""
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
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Z2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucMnthPieChartProject.Axis.Z2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Z2.Visible = False
        Me.ucMnthPieChartProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucMnthPieChartProject.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        PieChartAppearance4.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        PieChartAppearance4.RadiusFactor = 80
        Me.ucMnthPieChartProject.DoughnutChart = PieChartAppearance4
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
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox9.Appearance = Appearance8
        Me.UltraGroupBox9.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox9.ContentAreaAppearance = Appearance9
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthHours)
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthTotal)
        Me.UltraGroupBox9.Controls.Add(Me.lblMnthSumHours)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(429, 25)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(159, 139)
        Me.UltraGroupBox9.TabIndex = 769
        Me.UltraGroupBox9.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Enhanced
        '
        'lblMnthHours
        '
        Me.lblMnthHours.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthHours.Location = New System.Drawing.Point(7, 93)
        Me.lblMnthHours.Name = "lblMnthHours"
        Me.lblMnthHours.Size = New System.Drawing.Size(143, 33)
        Me.lblMnthHours.TabIndex = 27
        Me.lblMnthHours.Text = "Hours"
        Me.lblMnthHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthTotal
        '
        Me.lblMnthTotal.AutoSize = True
        Me.lblMnthTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthTotal.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMnthTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMnthTotal.Location = New System.Drawing.Point(61, 28)
        Me.lblMnthTotal.Name = "lblMnthTotal"
        Me.lblMnthTotal.Size = New System.Drawing.Size(41, 16)
        Me.lblMnthTotal.TabIndex = 25
        Me.lblMnthTotal.Text = "Total"
        Me.lblMnthTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthSumHours
        '
        Me.lblMnthSumHours.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthSumHours.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthSumHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthSumHours.Location = New System.Drawing.Point(5, 53)
        Me.lblMnthSumHours.Name = "lblMnthSumHours"
        Me.lblMnthSumHours.Size = New System.Drawing.Size(149, 40)
        Me.lblMnthSumHours.TabIndex = 26
        Me.lblMnthSumHours.Text = "9999"
        Me.lblMnthSumHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox10
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox10.Appearance = Appearance10
        Me.UltraGroupBox10.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox10.ContentAreaAppearance = Appearance11
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProjectHours)
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProjectCount)
        Me.UltraGroupBox10.Controls.Add(Me.lblMnthProject)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(604, 25)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(159, 139)
        Me.UltraGroupBox10.TabIndex = 770
        Me.UltraGroupBox10.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Enhanced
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
        PaintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement7.Fill = System.Drawing.Color.White
        PaintElement7.Stroke = System.Drawing.Color.White
        Me.chtTimesheet.Axis.PE = PaintElement7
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
        Me.chtTimesheet.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.X.MajorGridLines.Visible = False
        Me.chtTimesheet.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
        Me.chtTimesheet.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.X2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
        Me.chtTimesheet.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Y.MajorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Y.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y.RangeMin = 10
        Me.chtTimesheet.Axis.Y.TickmarkInterval = 50
        Me.chtTimesheet.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Days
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
        Me.chtTimesheet.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Y2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Y2.MinorGridLines.Visible = False
        Me.chtTimesheet.Axis.Y2.TickmarkInterval = 50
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
        Me.chtTimesheet.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Z.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
        Me.chtTimesheet.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.chtTimesheet.Axis.Z2.MajorGridLines.Visible = True
        Me.chtTimesheet.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtTimesheet.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtTimesheet.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
        PaintElement8.Fill = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PaintElement8.Stroke = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PaintElement9.StrokeWidth = 0
        PaintElement9.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Checkers
        Me.chtTimesheet.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement8, PaintElement9})
        Me.chtTimesheet.Legend.BackgroundColor = System.Drawing.Color.Transparent
        Me.chtTimesheet.Legend.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.chtTimesheet.Legend.BorderThickness = 0
        Me.chtTimesheet.Legend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Legend.FontColor = System.Drawing.Color.DarkGray
        Me.chtTimesheet.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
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
        Me.tsOrgMIS.TabIndex = 64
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
        Me.tsptitle.Size = New System.Drawing.Size(120, 24)
        Me.tsptitle.Text = "My Dashboard"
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
        Me.pbRefresh.TabIndex = 1158
        Me.pbRefresh.TabStop = False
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
        Me.lblCurrMonth.TabIndex = 1157
        Me.lblCurrMonth.Text = "Mar 23"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbMIS
        '
        Me.pbMIS.BackColor = System.Drawing.Color.Transparent
        Me.pbMIS.BackgroundImage = My.Resources.Resources.TT_dashboard_2023a
        Me.pbMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMIS.Location = New System.Drawing.Point(125, 46)
        Me.pbMIS.Name = "pbMIS"
        Me.pbMIS.Size = New System.Drawing.Size(30, 30)
        Me.pbMIS.TabIndex = 1156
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
        Me.lblSelectedName.TabIndex = 1155
        Me.lblSelectedName.Text = "This Month Summary"
        Me.lblSelectedName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'utcMyDashboard
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Montserrat"
        Appearance12.FontData.SizeInPoints = 11.0!
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.utcMyDashboard.ActiveTabAppearance = Appearance12
        Me.utcMyDashboard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance13.FontData.Name = "Verdana"
        Appearance13.FontData.SizeInPoints = 11.0!
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.utcMyDashboard.Appearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.utcMyDashboard.ClientAreaAppearance = Appearance14
        Me.utcMyDashboard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcMyDashboard.Controls.Add(Me.utabpagethismonth)
        Me.utcMyDashboard.Controls.Add(Me.utabpagsummary)
        Me.utcMyDashboard.Controls.Add(Me.utabpagetoday)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.utcMyDashboard.HotTrackAppearance = Appearance15
        Me.utcMyDashboard.Location = New System.Drawing.Point(0, 82)
        Me.utcMyDashboard.Name = "utcMyDashboard"
        Me.utcMyDashboard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcMyDashboard.Size = New System.Drawing.Size(1306, 625)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.utcMyDashboard.TabHeaderAreaAppearance = Appearance16
        Me.utcMyDashboard.TabIndex = 1159
        Me.utcMyDashboard.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.utcMyDashboard.TabPadding = New System.Drawing.Size(10, 10)
        UltraTab1.Key = "tbToday"
        UltraTab1.TabPage = Me.utabpagetoday
        UltraTab1.Text = "Today"
        UltraTab2.Key = "tbThisMonth"
        UltraTab2.TabPage = Me.utabpagethismonth
        UltraTab2.Text = "This Month"
        UltraTab3.Key = "tbSummary"
        UltraTab3.TabPage = Me.utabpagsummary
        UltraTab3.Text = "Summary"
        Me.utcMyDashboard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.utcMyDashboard.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.utcMyDashboard.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1190, 623)
        '
        'lblUserName
        '
        Me.lblUserName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblUserName.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblUserName.Location = New System.Drawing.Point(659, 52)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(93, 19)
        Me.lblUserName.TabIndex = 1160
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMyDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1331, 719)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.utcMyDashboard)
        Me.Controls.Add(Me.pbRefresh)
        Me.Controls.Add(Me.lblCurrMonth)
        Me.Controls.Add(Me.pbMIS)
        Me.Controls.Add(Me.lblSelectedName)
        Me.Controls.Add(Me.tsOrgMIS)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmMyDashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "My Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utabpagetoday.ResumeLayout(False)
        Me.utabpagetoday.PerformLayout()
        CType(Me.ucTdyPieChartTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbSub2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub2.ResumeLayout(False)
        Me.ugbSub2.PerformLayout()
        CType(Me.ugbSub5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub5.ResumeLayout(False)
        Me.ugbSub5.PerformLayout()
        CType(Me.ucTdyPieChartProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utabpagethismonth.ResumeLayout(False)
        Me.utabpagethismonth.PerformLayout()
        CType(Me.ucMnthPieChartTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucMnthPieChartProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        Me.utabpagsummary.ResumeLayout(False)
        CType(Me.chtTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsOrgMIS.ResumeLayout(False)
        Me.tsOrgMIS.PerformLayout()
        CType(Me.pbRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcMyDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcMyDashboard.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
